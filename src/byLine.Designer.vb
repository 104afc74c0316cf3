<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class byLine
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
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.MbPanel1 = New SelteMex.MBPanel()
        Me.VistaButton10 = New VistaButtonTest.VistaButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(18, 140)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox6.TabIndex = 6
        Me.CheckBox6.Text = "Replace"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "Replace : %R{text&&oldtext&&newtext}")
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(57, 49)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(267, 20)
        Me.TextBox24.TabIndex = 3
        Me.TextBox24.Text = "[Line]\n[Line]"
        Me.ToolTip1.SetToolTip(Me.TextBox24, "Format : [Line] = Curline    ;;    \n = [Cr][Lf]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Repla" & _
                "ce : %R{text&&oldtext&&newtext}")
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.VistaButton10)
        Me.MbPanel1.Controls.Add(Me.CheckBox6)
        Me.MbPanel1.Controls.Add(Me.Label23)
        Me.MbPanel1.Controls.Add(Me.TextBox24)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(345, 176)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'VistaButton10
        '
        Me.VistaButton10.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton10.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton10.ButtonText = "Format"
        Me.VistaButton10.CornerRadius = 0
        Me.VistaButton10.Location = New System.Drawing.Point(228, 135)
        Me.VistaButton10.Name = "VistaButton10"
        Me.VistaButton10.Size = New System.Drawing.Size(104, 27)
        Me.VistaButton10.TabIndex = 7
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Format"
        '
        'byLine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "byLine"
        Me.Size = New System.Drawing.Size(351, 182)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents VistaButton10 As VistaButtonTest.VistaButton

End Class
