<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gomma
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gomma))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.MbPanel1 = New SelteMex.MBPanel
        Me.VistaButton4 = New VistaButtonTest.VistaButton
        Me.VistaButton3 = New VistaButtonTest.VistaButton
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.FastColoredTextBox2 = New FastColoredTextBoxNS.FastColoredTextBox
        Me.MbPanel2 = New SelteMex.MBPanel
        Me.VistaButton2 = New VistaButtonTest.VistaButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.FastColoredTextBox3 = New FastColoredTextBoxNS.FastColoredTextBox
        Me.MbPanel3 = New SelteMex.MBPanel
        Me.VistaButton5 = New VistaButtonTest.VistaButton
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.OpenFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New Vista_Api.OpenFileDialog
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TreeView2 = New System.Windows.Forms.TreeView
        Me.TreeView3 = New System.Windows.Forms.TreeView
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.MbPanel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.MbPanel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.MbPanel3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(578, 297)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FastColoredTextBox1)
        Me.TabPage1.Controls.Add(Me.TreeView1)
        Me.TabPage1.Controls.Add(Me.ProgressBar1)
        Me.TabPage1.Controls.Add(Me.MbPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(570, 271)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Gomma"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.AutoScrollMinSize = New System.Drawing.Size(171, 98)
        Me.FastColoredTextBox1.BackBrush = Nothing
        Me.FastColoredTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FastColoredTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastColoredTextBox1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FastColoredTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox1.Location = New System.Drawing.Point(3, 49)
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastColoredTextBox1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox1.Size = New System.Drawing.Size(349, 209)
        Me.FastColoredTextBox1.TabIndex = 3
        Me.FastColoredTextBox1.Text = "SubMain:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if: ( 1=1)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A=Split(""M\m"",""\"")" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Message(A[0])" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data=A[0]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "End Sub"
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TreeView1.Location = New System.Drawing.Point(352, 49)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(215, 209)
        Me.TreeView1.TabIndex = 5
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 258)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(564, 10)
        Me.ProgressBar1.TabIndex = 4
        '
        'MbPanel1
        '
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.VistaButton4)
        Me.MbPanel1.Controls.Add(Me.VistaButton3)
        Me.MbPanel1.Controls.Add(Me.VistaButton1)
        Me.MbPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5
        Me.MbPanel1.Size = New System.Drawing.Size(564, 46)
        Me.MbPanel1.TabIndex = 1
        Me.MbPanel1.Text = "MBPanel"
        '
        'VistaButton4
        '
        Me.VistaButton4.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton4.ButtonText = "Crlf \n"
        Me.VistaButton4.Location = New System.Drawing.Point(118, 9)
        Me.VistaButton4.Name = "VistaButton4"
        Me.VistaButton4.Size = New System.Drawing.Size(58, 31)
        Me.VistaButton4.TabIndex = 2
        '
        'VistaButton3
        '
        Me.VistaButton3.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton3.ButtonText = "Crlf \n"
        Me.VistaButton3.Location = New System.Drawing.Point(54, 9)
        Me.VistaButton3.Name = "VistaButton3"
        Me.VistaButton3.Size = New System.Drawing.Size(58, 31)
        Me.VistaButton3.TabIndex = 1
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.ButtonText = Nothing
        Me.VistaButton1.Image = Global.SelteMex.My.Resources.Resources.fghfgh
        Me.VistaButton1.Location = New System.Drawing.Point(13, 9)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(35, 31)
        Me.VistaButton1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.FastColoredTextBox2)
        Me.TabPage2.Controls.Add(Me.TreeView2)
        Me.TabPage2.Controls.Add(Me.MbPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(570, 271)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "VB.Net"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'FastColoredTextBox2
        '
        Me.FastColoredTextBox2.AutoScrollMinSize = New System.Drawing.Size(283, 112)
        Me.FastColoredTextBox2.BackBrush = Nothing
        Me.FastColoredTextBox2.CommentPrefix = "'"
        Me.FastColoredTextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastColoredTextBox2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FastColoredTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox2.Language = FastColoredTextBoxNS.Language.VB
        Me.FastColoredTextBox2.LeftBracket = Global.Microsoft.VisualBasic.ChrW(40)
        Me.FastColoredTextBox2.Location = New System.Drawing.Point(3, 49)
        Me.FastColoredTextBox2.Name = "FastColoredTextBox2"
        Me.FastColoredTextBox2.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastColoredTextBox2.RightBracket = Global.Microsoft.VisualBasic.ChrW(41)
        Me.FastColoredTextBox2.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox2.Size = New System.Drawing.Size(349, 219)
        Me.FastColoredTextBox2.TabIndex = 5
        Me.FastColoredTextBox2.Text = "Public Function Main() As string" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "if ( 1=1) then" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "dim A() as string" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A=Split(""M\m"",""\"")" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Msgbox(A(0))" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Return A(0)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "end if" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "End Function "
        '
        'MbPanel2
        '
        Me.MbPanel2.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel2.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel2.Controls.Add(Me.VistaButton2)
        Me.MbPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MbPanel2.GlassColor = System.Drawing.Color.Black
        Me.MbPanel2.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel2.Name = "MbPanel2"
        Me.MbPanel2.Opacity = 25
        Me.MbPanel2.Radius = 5
        Me.MbPanel2.Size = New System.Drawing.Size(564, 46)
        Me.MbPanel2.TabIndex = 4
        Me.MbPanel2.Text = "MBPanel"
        '
        'VistaButton2
        '
        Me.VistaButton2.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton2.ButtonText = Nothing
        Me.VistaButton2.Image = Global.SelteMex.My.Resources.Resources.fghfgh
        Me.VistaButton2.Location = New System.Drawing.Point(13, 9)
        Me.VistaButton2.Name = "VistaButton2"
        Me.VistaButton2.Size = New System.Drawing.Size(35, 31)
        Me.VistaButton2.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.FastColoredTextBox3)
        Me.TabPage3.Controls.Add(Me.TreeView3)
        Me.TabPage3.Controls.Add(Me.MbPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(570, 271)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "C#"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'FastColoredTextBox3
        '
        Me.FastColoredTextBox3.AutoScrollMinSize = New System.Drawing.Size(307, 126)
        Me.FastColoredTextBox3.BackBrush = Nothing
        Me.FastColoredTextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FastColoredTextBox3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.FastColoredTextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox3.Language = FastColoredTextBoxNS.Language.CSharp
        Me.FastColoredTextBox3.LeftBracket = Global.Microsoft.VisualBasic.ChrW(40)
        Me.FastColoredTextBox3.Location = New System.Drawing.Point(3, 49)
        Me.FastColoredTextBox3.Name = "FastColoredTextBox3"
        Me.FastColoredTextBox3.Paddings = New System.Windows.Forms.Padding(0)
        Me.FastColoredTextBox3.RightBracket = Global.Microsoft.VisualBasic.ChrW(41)
        Me.FastColoredTextBox3.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FastColoredTextBox3.Size = New System.Drawing.Size(349, 219)
        Me.FastColoredTextBox3.TabIndex = 7
        Me.FastColoredTextBox3.Text = "   public string Main()" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    {" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        if ((1 ==" & _
            " 1)) {" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            string[] A;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            A = ""M\\m"".Split('\\');" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            Messa" & _
            "geBox.Show(A[0]);" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            return A[0];" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        }" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    }"
        '
        'MbPanel3
        '
        Me.MbPanel3.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel3.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel3.Controls.Add(Me.VistaButton5)
        Me.MbPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.MbPanel3.GlassColor = System.Drawing.Color.Black
        Me.MbPanel3.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel3.Name = "MbPanel3"
        Me.MbPanel3.Opacity = 25
        Me.MbPanel3.Radius = 5
        Me.MbPanel3.Size = New System.Drawing.Size(564, 46)
        Me.MbPanel3.TabIndex = 6
        Me.MbPanel3.Text = "MBPanel"
        '
        'VistaButton5
        '
        Me.VistaButton5.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton5.ButtonText = Nothing
        Me.VistaButton5.Image = Global.SelteMex.My.Resources.Resources.fghfgh
        Me.VistaButton5.Location = New System.Drawing.Point(13, 9)
        Me.VistaButton5.Name = "VistaButton5"
        Me.VistaButton5.Size = New System.Drawing.Size(35, 31)
        Me.VistaButton5.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem2, Me.SelectAllToolStripMenuItem, Me.ToolStripMenuItem3, Me.OpenFileToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 176)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(161, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(161, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(161, 6)
        '
        'OpenFileToolStripMenuItem
        '
        Me.OpenFileToolStripMenuItem.Name = "OpenFileToolStripMenuItem"
        Me.OpenFileToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.OpenFileToolStripMenuItem.Text = "Open file"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = Nothing
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = Nothing
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'TreeView2
        '
        Me.TreeView2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TreeView2.Location = New System.Drawing.Point(352, 49)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Size = New System.Drawing.Size(215, 219)
        Me.TreeView2.TabIndex = 6
        '
        'TreeView3
        '
        Me.TreeView3.Dock = System.Windows.Forms.DockStyle.Right
        Me.TreeView3.Location = New System.Drawing.Point(352, 49)
        Me.TreeView3.Name = "TreeView3"
        Me.TreeView3.Size = New System.Drawing.Size(215, 219)
        Me.TreeView3.TabIndex = 8
        '
        'Gomma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Gomma"
        Me.Size = New System.Drawing.Size(578, 297)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.MbPanel1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.MbPanel2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.MbPanel3.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents FastColoredTextBox1 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FastColoredTextBox2 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents MbPanel2 As SelteMex.MBPanel
    Friend WithEvents VistaButton2 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton3 As VistaButtonTest.VistaButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As Vista_Api.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents VistaButton4 As VistaButtonTest.VistaButton
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents FastColoredTextBox3 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents MbPanel3 As SelteMex.MBPanel
    Friend WithEvents VistaButton5 As VistaButtonTest.VistaButton
    Friend WithEvents TreeView2 As System.Windows.Forms.TreeView
    Friend WithEvents TreeView3 As System.Windows.Forms.TreeView
End Class
