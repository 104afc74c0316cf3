<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemsDeleter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MbPanel1 = New SelteMex.MBPanel
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.VistaButton8 = New VistaButtonTest.VistaButton
        Me.VistaButton7 = New VistaButtonTest.VistaButton
        Me.VistaButton6 = New VistaButtonTest.VistaButton
        Me.MbPanel2 = New SelteMex.MBPanel
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.VistaButton2 = New VistaButtonTest.VistaButton
        Me.VistaButton5 = New VistaButtonTest.VistaButton
        Me.VistaButton4 = New VistaButtonTest.VistaButton
        Me.MbPanel1.SuspendLayout()
        Me.MbPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.ListBox1)
        Me.MbPanel1.Controls.Add(Me.VistaButton8)
        Me.MbPanel1.Controls.Add(Me.VistaButton7)
        Me.MbPanel1.Controls.Add(Me.VistaButton6)
        Me.MbPanel1.Controls.Add(Me.MbPanel2)
        Me.MbPanel1.Controls.Add(Me.VistaButton5)
        Me.MbPanel1.Controls.Add(Me.VistaButton4)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(381, 207)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.IntegralHeight = False
        Me.ListBox1.Location = New System.Drawing.Point(7, 6)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(153, 196)
        Me.ListBox1.TabIndex = 18
        '
        'VistaButton8
        '
        Me.VistaButton8.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton8.ButtonText = "All"
        Me.VistaButton8.CornerRadius = 2
        Me.VistaButton8.Location = New System.Drawing.Point(238, 172)
        Me.VistaButton8.Name = "VistaButton8"
        Me.VistaButton8.Size = New System.Drawing.Size(66, 32)
        Me.VistaButton8.TabIndex = 17
        '
        'VistaButton7
        '
        Me.VistaButton7.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton7.ButtonText = "Right"
        Me.VistaButton7.CornerRadius = 2
        Me.VistaButton7.Location = New System.Drawing.Point(310, 172)
        Me.VistaButton7.Name = "VistaButton7"
        Me.VistaButton7.Size = New System.Drawing.Size(68, 32)
        Me.VistaButton7.TabIndex = 16
        '
        'VistaButton6
        '
        Me.VistaButton6.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton6.ButtonText = "Left"
        Me.VistaButton6.CornerRadius = 2
        Me.VistaButton6.Location = New System.Drawing.Point(164, 172)
        Me.VistaButton6.Name = "VistaButton6"
        Me.VistaButton6.Size = New System.Drawing.Size(68, 32)
        Me.VistaButton6.TabIndex = 15
        '
        'MbPanel2
        '
        Me.MbPanel2.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel2.BorderStylex = SelteMex.MBPanel.MBBorderStyle.None
        Me.MbPanel2.Controls.Add(Me.VistaButton1)
        Me.MbPanel2.Controls.Add(Me.VistaButton2)
        Me.MbPanel2.GlassColor = System.Drawing.Color.Black
        Me.MbPanel2.Location = New System.Drawing.Point(161, 3)
        Me.MbPanel2.Name = "MbPanel2"
        Me.MbPanel2.Opacity = 25
        Me.MbPanel2.Radius = 5.0!
        Me.MbPanel2.Size = New System.Drawing.Size(217, 40)
        Me.MbPanel2.TabIndex = 14
        Me.MbPanel2.Text = "MBPanel"
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.ButtonText = "Add"
        Me.VistaButton1.CornerRadius = 2
        Me.VistaButton1.Location = New System.Drawing.Point(3, 3)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(102, 32)
        Me.VistaButton1.TabIndex = 1
        '
        'VistaButton2
        '
        Me.VistaButton2.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton2.ButtonText = "indexed Add"
        Me.VistaButton2.CornerRadius = 2
        Me.VistaButton2.Location = New System.Drawing.Point(115, 3)
        Me.VistaButton2.Name = "VistaButton2"
        Me.VistaButton2.Size = New System.Drawing.Size(99, 32)
        Me.VistaButton2.TabIndex = 2
        '
        'VistaButton5
        '
        Me.VistaButton5.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton5.ButtonText = "Clear"
        Me.VistaButton5.CornerRadius = 2
        Me.VistaButton5.Location = New System.Drawing.Point(276, 49)
        Me.VistaButton5.Name = "VistaButton5"
        Me.VistaButton5.Size = New System.Drawing.Size(99, 32)
        Me.VistaButton5.TabIndex = 13
        '
        'VistaButton4
        '
        Me.VistaButton4.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton4.ButtonText = "Remove"
        Me.VistaButton4.CornerRadius = 2
        Me.VistaButton4.Location = New System.Drawing.Point(164, 49)
        Me.VistaButton4.Name = "VistaButton4"
        Me.VistaButton4.Size = New System.Drawing.Size(102, 32)
        Me.VistaButton4.TabIndex = 12
        '
        'ItemsDeleter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "ItemsDeleter"
        Me.Size = New System.Drawing.Size(387, 213)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents VistaButton8 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton7 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton6 As VistaButtonTest.VistaButton
    Friend WithEvents MbPanel2 As MBPanel
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton2 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton5 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton4 As VistaButtonTest.VistaButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
