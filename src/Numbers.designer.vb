<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Numbers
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Numbers))
        Me.MbPanel1 = New SelteMex.MBPanel
        Me.Radiosex = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtCustom = New System.Windows.Forms.TextBox
        Me.RadioCustom = New System.Windows.Forms.RadioButton
        Me.RadioBin = New System.Windows.Forms.RadioButton
        Me.RadioOCT = New System.Windows.Forms.RadioButton
        Me.txtStep = New System.Windows.Forms.TextBox
        Me.RadioABC = New System.Windows.Forms.RadioButton
        Me.txtfrom = New System.Windows.Forms.TextBox
        Me.RadioHex = New System.Windows.Forms.RadioButton
        Me.txtto = New System.Windows.Forms.TextBox
        Me.RadioDec = New System.Windows.Forms.RadioButton
        Me.txtStrbet = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.Radiosex)
        Me.MbPanel1.Controls.Add(Me.Label4)
        Me.MbPanel1.Controls.Add(Me.TxtCustom)
        Me.MbPanel1.Controls.Add(Me.RadioCustom)
        Me.MbPanel1.Controls.Add(Me.RadioBin)
        Me.MbPanel1.Controls.Add(Me.RadioOCT)
        Me.MbPanel1.Controls.Add(Me.txtStep)
        Me.MbPanel1.Controls.Add(Me.RadioABC)
        Me.MbPanel1.Controls.Add(Me.txtfrom)
        Me.MbPanel1.Controls.Add(Me.RadioHex)
        Me.MbPanel1.Controls.Add(Me.txtto)
        Me.MbPanel1.Controls.Add(Me.RadioDec)
        Me.MbPanel1.Controls.Add(Me.txtStrbet)
        Me.MbPanel1.Controls.Add(Me.Label3)
        Me.MbPanel1.Controls.Add(Me.Label2)
        Me.MbPanel1.Controls.Add(Me.Label1)
        Me.MbPanel1.Controls.Add(Me.VistaButton1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(354, 173)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'Radiosex
        '
        Me.Radiosex.AutoSize = True
        Me.Radiosex.ForeColor = System.Drawing.Color.Black
        Me.Radiosex.Location = New System.Drawing.Point(183, 90)
        Me.Radiosex.Name = "Radiosex"
        Me.Radiosex.Size = New System.Drawing.Size(43, 17)
        Me.Radiosex.TabIndex = 28
        Me.Radiosex.TabStop = True
        Me.Radiosex.Text = "Sex"
        Me.ToolTip1.SetToolTip(Me.Radiosex, "It is like Digital Clock such as 100 secs equal 1 minute and 40 secs" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Write as 01:40")
        Me.Radiosex.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(23, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Strbet"
        '
        'TxtCustom
        '
        Me.TxtCustom.AcceptsReturn = True
        Me.TxtCustom.Location = New System.Drawing.Point(307, 69)
        Me.TxtCustom.Name = "TxtCustom"
        Me.TxtCustom.Size = New System.Drawing.Size(39, 20)
        Me.TxtCustom.TabIndex = 26
        Me.TxtCustom.Text = "4"
        Me.TxtCustom.Visible = False
        '
        'RadioCustom
        '
        Me.RadioCustom.AutoSize = True
        Me.RadioCustom.ForeColor = System.Drawing.Color.Black
        Me.RadioCustom.Location = New System.Drawing.Point(232, 69)
        Me.RadioCustom.Name = "RadioCustom"
        Me.RadioCustom.Size = New System.Drawing.Size(61, 17)
        Me.RadioCustom.TabIndex = 25
        Me.RadioCustom.Text = "Custom"
        Me.ToolTip1.SetToolTip(Me.RadioCustom, resources.GetString("RadioCustom.ToolTip"))
        Me.RadioCustom.UseVisualStyleBackColor = True
        '
        'RadioBin
        '
        Me.RadioBin.AutoSize = True
        Me.RadioBin.ForeColor = System.Drawing.Color.Black
        Me.RadioBin.Location = New System.Drawing.Point(232, 48)
        Me.RadioBin.Name = "RadioBin"
        Me.RadioBin.Size = New System.Drawing.Size(39, 17)
        Me.RadioBin.TabIndex = 24
        Me.RadioBin.Text = "Bin"
        Me.RadioBin.UseVisualStyleBackColor = True
        '
        'RadioOCT
        '
        Me.RadioOCT.AutoSize = True
        Me.RadioOCT.ForeColor = System.Drawing.Color.Black
        Me.RadioOCT.Location = New System.Drawing.Point(232, 27)
        Me.RadioOCT.Name = "RadioOCT"
        Me.RadioOCT.Size = New System.Drawing.Size(42, 17)
        Me.RadioOCT.TabIndex = 23
        Me.RadioOCT.Text = "Oct"
        Me.RadioOCT.UseVisualStyleBackColor = True
        '
        'txtStep
        '
        Me.txtStep.Location = New System.Drawing.Point(79, 127)
        Me.txtStep.Name = "txtStep"
        Me.txtStep.Size = New System.Drawing.Size(59, 20)
        Me.txtStep.TabIndex = 22
        Me.txtStep.Text = "1"
        '
        'RadioABC
        '
        Me.RadioABC.AutoSize = True
        Me.RadioABC.ForeColor = System.Drawing.Color.Black
        Me.RadioABC.Location = New System.Drawing.Point(183, 69)
        Me.RadioABC.Name = "RadioABC"
        Me.RadioABC.Size = New System.Drawing.Size(43, 17)
        Me.RadioABC.TabIndex = 21
        Me.RadioABC.TabStop = True
        Me.RadioABC.Text = "Abc"
        Me.RadioABC.UseVisualStyleBackColor = True
        '
        'txtfrom
        '
        Me.txtfrom.Location = New System.Drawing.Point(79, 16)
        Me.txtfrom.Name = "txtfrom"
        Me.txtfrom.Size = New System.Drawing.Size(59, 20)
        Me.txtfrom.TabIndex = 16
        '
        'RadioHex
        '
        Me.RadioHex.AutoSize = True
        Me.RadioHex.ForeColor = System.Drawing.Color.Black
        Me.RadioHex.Location = New System.Drawing.Point(183, 48)
        Me.RadioHex.Name = "RadioHex"
        Me.RadioHex.Size = New System.Drawing.Size(44, 17)
        Me.RadioHex.TabIndex = 20
        Me.RadioHex.TabStop = True
        Me.RadioHex.Text = "Hex"
        Me.RadioHex.UseVisualStyleBackColor = True
        '
        'txtto
        '
        Me.txtto.Location = New System.Drawing.Point(79, 53)
        Me.txtto.Name = "txtto"
        Me.txtto.Size = New System.Drawing.Size(59, 20)
        Me.txtto.TabIndex = 17
        '
        'RadioDec
        '
        Me.RadioDec.AutoSize = True
        Me.RadioDec.Checked = True
        Me.RadioDec.ForeColor = System.Drawing.Color.Black
        Me.RadioDec.Location = New System.Drawing.Point(183, 27)
        Me.RadioDec.Name = "RadioDec"
        Me.RadioDec.Size = New System.Drawing.Size(43, 17)
        Me.RadioDec.TabIndex = 19
        Me.RadioDec.TabStop = True
        Me.RadioDec.Text = "Dec"
        Me.RadioDec.UseVisualStyleBackColor = True
        '
        'txtStrbet
        '
        Me.txtStrbet.Location = New System.Drawing.Point(79, 90)
        Me.txtStrbet.Multiline = True
        Me.txtStrbet.Name = "txtStrbet"
        Me.txtStrbet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStrbet.Size = New System.Drawing.Size(59, 28)
        Me.txtStrbet.TabIndex = 18
        Me.txtStrbet.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Step"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "From"
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.BaseColor = System.Drawing.Color.IndianRed
        Me.VistaButton1.ButtonText = "Make"
        Me.VistaButton1.CornerRadius = 0
        Me.VistaButton1.Location = New System.Drawing.Point(236, 128)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(104, 34)
        Me.VistaButton1.TabIndex = 0
        '
        'Numbers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "Numbers"
        Me.Size = New System.Drawing.Size(360, 179)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtCustom As System.Windows.Forms.TextBox
    Friend WithEvents RadioCustom As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBin As System.Windows.Forms.RadioButton
    Friend WithEvents RadioOCT As System.Windows.Forms.RadioButton
    Friend WithEvents txtStep As System.Windows.Forms.TextBox
    Friend WithEvents RadioABC As System.Windows.Forms.RadioButton
    Friend WithEvents txtfrom As System.Windows.Forms.TextBox
    Friend WithEvents RadioHex As System.Windows.Forms.RadioButton
    Friend WithEvents txtto As System.Windows.Forms.TextBox
    Friend WithEvents RadioDec As System.Windows.Forms.RadioButton
    Friend WithEvents txtStrbet As System.Windows.Forms.TextBox
    Friend WithEvents Radiosex As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
