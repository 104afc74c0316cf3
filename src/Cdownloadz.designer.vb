<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cdownloadz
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
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.MbPanel1 = New SelteMex.MBPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.VistaButton1 = New VistaButtonTest.VistaButton()
        Me.FolderBrowserDialog1 = New Vista_Api.FolderBrowserDialog()
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.Label3)
        Me.MbPanel1.Controls.Add(Me.Label2)
        Me.MbPanel1.Controls.Add(Me.ProgressBar1)
        Me.MbPanel1.Controls.Add(Me.VistaButton1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(389, 100)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(75, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 14)
        Me.Label3.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Size :"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(9, 78)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(371, 15)
        Me.ProgressBar1.TabIndex = 1
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VistaButton1.ButtonText = "Download All links"
        Me.VistaButton1.Location = New System.Drawing.Point(263, 29)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(117, 32)
        Me.VistaButton1.TabIndex = 0
        '
        'Cdownloadz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "Cdownloadz"
        Me.Size = New System.Drawing.Size(395, 106)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents FolderBrowserDialog1 As Vista_Api.FolderBrowserDialog
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
End Class
