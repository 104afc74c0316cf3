' Declares part of the main window form. The constructor builds its controls, and Dispose releases
' the designer's component container before the base form. The fields below hold the form's
' controls and its working state. Controls are declared WithEvents so event handlers can bind to
' them with Handles clauses. The private fields are shared across every part of this partial
' class, so what they mean depends on the methods that set and read them.
Imports Fenromex.NavigationBar
Imports System.Runtime.InteropServices

Imports System.Threading

Imports System.Drawing.Drawing2D

Imports Be.Windows.Forms

Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frmmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent runs, so any code that uses them
    ''' belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws, so
        ' the base form is still disposed.
        Try
            ' When disposing is False, other managed objects must not be touched. The components
            ' container can also be Nothing, which this check skips.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning a WithEvents field moves any Handles bindings from the old instance to the new
    ''' one.
    ''' </summary>
    Friend WithEvents VistaButton16 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton9 As VistaButtonTest.VistaButton
    Friend WithEvents NaviGroup10 As Fenromex.NavigationBar.NaviGroup
    Friend WithEvents VistaButton30 As VistaButtonTest.VistaButton
    Friend WithEvents GrSplit1 As GrSplit
    Friend WithEvents GrJoin1 As GrJoin
    Friend WithEvents VistaButton31 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton32 As VistaButtonTest.VistaButton
    Friend WithEvents ItemsDeleter1 As ItemsDeleter
    Friend WithEvents NaviGroup11 As Fenromex.NavigationBar.NaviGroup
    Friend WithEvents VistaButton33 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton34 As VistaButtonTest.VistaButton
    Friend WithEvents CExtractLink1 As CExtractLink
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As Vista_Api.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents Cdownloadz1 As Cdownloadz
    Friend WithEvents NaviBand4 As Fenromex.NavigationBar.NaviBand
    Friend WithEvents NaviGroup12 As Fenromex.NavigationBar.NaviGroup
    Friend WithEvents CommandLink1 As Vista_Api.CommandLink
    Friend WithEvents Gomma1 As Gomma
    Friend WithEvents VistaButton35 As VistaButtonTest.VistaButton
    Friend WithEvents XDelete1 As XDelete
    Friend WithEvents VistaButton37 As VistaButtonTest.VistaButton
    Friend WithEvents DelStartWith1 As DelStartWith
    Friend WithEvents VistaButton36 As VistaButtonTest.VistaButton
    Friend WithEvents PRo2o1 As PRo2o
    Friend WithEvents VistaButton38 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton21 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton39 As VistaButtonTest.VistaButton
    Friend WithEvents CommandLink2 As Vista_Api.CommandLink
    Friend WithEvents CodDatabase1 As CodDatabase
    Friend WithEvents CodeLibrary1 As CodeLibrary
    Friend WithEvents CommandLink3 As Vista_Api.CommandLink
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip7 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents VistaButton29 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton40 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton41 As VistaButtonTest.VistaButton

    ''' <summary>
    ''' This list is created with the form, empty rather than Nothing, so items can be added without
    ''' a null check.
    ''' </summary>
    Dim memText As New List(Of String)
    Private _curind As Long
    ''' <summary>
    ''' WM_NCHITTEST is the Windows non-client hit-test message. HTCAPTION and HTCLIENT are its
    ''' results for the title bar and the client area. Answering HTCAPTION for a client point lets
    ''' the window be dragged from that point.
    ''' </summary>
    Const WM_NCHITTEST As Integer = &H84
    Const HTCAPTION As Integer = 2
    Const HTCLIENT As Integer = 1
    Dim Bi As Boolean
    Dim myXSize As Integer
    Dim myYSize As Integer
    Dim deskXSize As Integer
    Dim deskYSize As Integer
    ''' <summary>
    ''' Both control lists start empty rather than Nothing, like memText.
    ''' </summary>
    Dim Tcolonc As New List(Of Control)
    Dim Tcolonc1 As New List(Of Control)
    Dim tmpDataing As String
    ''' <summary>
    ''' This array is Nothing until something assigns it, so readers must check it first.
    ''' </summary>
    Dim bytes As Byte()
    ''' <summary>
    ''' A DynamicByteProvider from Be.Windows.Forms is the byte source that a HexBox reads and
    ''' edits.
    ''' </summary>
    Private dynamicFileByteProvider As DynamicByteProvider
    Private Target As Integer
    Private SStep As Integer
End Class
