<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemAdder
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
        Me.MbPanel1 = New SelteMex.MBPanel()
        Me.MbPanel3 = New SelteMex.MBPanel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.VistaButton8 = New VistaButtonTest.VistaButton()
        Me.VistaButton7 = New VistaButtonTest.VistaButton()
        Me.VistaButton6 = New VistaButtonTest.VistaButton()
        Me.MbPanel2 = New SelteMex.MBPanel()
        Me.VistaButton1 = New VistaButtonTest.VistaButton()
        Me.VistaButton2 = New VistaButtonTest.VistaButton()
        Me.VistaButton5 = New VistaButtonTest.VistaButton()
        Me.VistaButton4 = New VistaButtonTest.VistaButton()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MbPanel1.SuspendLayout()
        Me.MbPanel3.SuspendLayout()
        Me.MbPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.MbPanel3)
        Me.MbPanel1.Controls.Add(Me.VistaButton8)
        Me.MbPanel1.Controls.Add(Me.VistaButton7)
        Me.MbPanel1.Controls.Add(Me.VistaButton6)
        Me.MbPanel1.Controls.Add(Me.MbPanel2)
        Me.MbPanel1.Controls.Add(Me.VistaButton5)
        Me.MbPanel1.Controls.Add(Me.VistaButton4)
        Me.MbPanel1.Controls.Add(Me.ListBox1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(381, 207)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'MbPanel3
        '
        Me.MbPanel3.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel3.BorderStylex = SelteMex.MBPanel.MBBorderStyle.None
        Me.MbPanel3.Controls.Add(Me.RadioButton3)
        Me.MbPanel3.Controls.Add(Me.RadioButton2)
        Me.MbPanel3.Controls.Add(Me.RadioButton1)
        Me.MbPanel3.GlassColor = System.Drawing.Color.Black
        Me.MbPanel3.Location = New System.Drawing.Point(164, 87)
        Me.MbPanel3.Name = "MbPanel3"
        Me.MbPanel3.Opacity = 25
        Me.MbPanel3.Radius = 5.0!
        Me.MbPanel3.Size = New System.Drawing.Size(211, 79)
        Me.MbPanel3.TabIndex = 10
        Me.MbPanel3.Text = "MBPanel"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.White
        Me.RadioButton3.Location = New System.Drawing.Point(148, 53)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(48, 18)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "End"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.White
        Me.RadioButton2.Location = New System.Drawing.Point(78, 30)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(57, 18)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Start"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.White
        Me.RadioButton1.Location = New System.Drawing.Point(12, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 18)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "ZigZag"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'VistaButton8
        '
        Me.VistaButton8.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton8.ButtonText = "All"
        Me.VistaButton8.CornerRadius = 2
        Me.VistaButton8.Location = New System.Drawing.Point(238, 172)
        Me.VistaButton8.Name = "VistaButton8"
        Me.VistaButton8.Size = New System.Drawing.Size(66, 32)
        Me.VistaButton8.TabIndex = 9
        '
        'VistaButton7
        '
        Me.VistaButton7.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton7.ButtonText = "Right"
        Me.VistaButton7.CornerRadius = 2
        Me.VistaButton7.Location = New System.Drawing.Point(310, 172)
        Me.VistaButton7.Name = "VistaButton7"
        Me.VistaButton7.Size = New System.Drawing.Size(68, 32)
        Me.VistaButton7.TabIndex = 8
        '
        'VistaButton6
        '
        Me.VistaButton6.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton6.ButtonText = "Left"
        Me.VistaButton6.CornerRadius = 2
        Me.VistaButton6.Location = New System.Drawing.Point(164, 172)
        Me.VistaButton6.Name = "VistaButton6"
        Me.VistaButton6.Size = New System.Drawing.Size(68, 32)
        Me.VistaButton6.TabIndex = 7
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
        Me.MbPanel2.TabIndex = 6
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
        Me.VistaButton5.TabIndex = 5
        '
        'VistaButton4
        '
        Me.VistaButton4.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton4.ButtonText = "Remove"
        Me.VistaButton4.CornerRadius = 2
        Me.VistaButton4.Location = New System.Drawing.Point(164, 49)
        Me.VistaButton4.Name = "VistaButton4"
        Me.VistaButton4.Size = New System.Drawing.Size(102, 32)
        Me.VistaButton4.TabIndex = 4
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
        Me.ListBox1.TabIndex = 0
        '
        'ItemAdder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "ItemAdder"
        Me.Size = New System.Drawing.Size(387, 213)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel3.ResumeLayout(False)
        Me.MbPanel3.PerformLayout()
        Me.MbPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton2 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton4 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton5 As VistaButtonTest.VistaButton
    Friend WithEvents MbPanel2 As SelteMex.MBPanel
    Friend WithEvents VistaButton8 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton7 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton6 As VistaButtonTest.VistaButton
    Friend WithEvents MbPanel3 As SelteMex.MBPanel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton

End Class
