Imports VistaButtonTest
Imports CNPOPSOFT.Controls

Partial Class Frmmain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmmain))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.NaviBar2 = New Fenromex.NavigationBar.NaviBar(Me.components)
        Me.NaviBand4 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.NaviGroup12 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.CommandLink3 = New Vista_Api.CommandLink
        Me.CommandLink2 = New Vista_Api.CommandLink
        Me.CommandLink1 = New Vista_Api.CommandLink
        Me.NaviBand5 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.NaviGroup11 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton33 = New VistaButtonTest.VistaButton
        Me.VistaButton34 = New VistaButtonTest.VistaButton
        Me.NaviGroup4 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton16 = New VistaButtonTest.VistaButton
        Me.VistaButton9 = New VistaButtonTest.VistaButton
        Me.NaviGroup6 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton12 = New VistaButtonTest.VistaButton
        Me.NaviBand7 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.ToolStrip7 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.NaviBand1 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.NaviGroup10 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton31 = New VistaButtonTest.VistaButton
        Me.VistaButton30 = New VistaButtonTest.VistaButton
        Me.NaviGroup7 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton18 = New VistaButtonTest.VistaButton
        Me.VistaButton17 = New VistaButtonTest.VistaButton
        Me.VistaButton15 = New VistaButtonTest.VistaButton
        Me.NaviGroup5 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton24 = New VistaButtonTest.VistaButton
        Me.VistaButton19 = New VistaButtonTest.VistaButton
        Me.VistaButton14 = New VistaButtonTest.VistaButton
        Me.VistaButton13 = New VistaButtonTest.VistaButton
        Me.VistaButton11 = New VistaButtonTest.VistaButton
        Me.VistaButton6 = New VistaButtonTest.VistaButton
        Me.VistaButton10 = New VistaButtonTest.VistaButton
        Me.NaviGroup3 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton37 = New VistaButtonTest.VistaButton
        Me.VistaButton35 = New VistaButtonTest.VistaButton
        Me.VistaButton32 = New VistaButtonTest.VistaButton
        Me.VistaButton7 = New VistaButtonTest.VistaButton
        Me.VistaButton8 = New VistaButtonTest.VistaButton
        Me.NaviGroup2 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton28 = New VistaButtonTest.VistaButton
        Me.VistaButton27 = New VistaButtonTest.VistaButton
        Me.VistaButton26 = New VistaButtonTest.VistaButton
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.VistaButton5 = New VistaButtonTest.VistaButton
        Me.VistaButton25 = New VistaButtonTest.VistaButton
        Me.VistaButton23 = New VistaButtonTest.VistaButton
        Me.VistaButton36 = New VistaButtonTest.VistaButton
        Me.VistaButton4 = New VistaButtonTest.VistaButton
        Me.NaviGroup1 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton3 = New VistaButtonTest.VistaButton
        Me.VistaButton2 = New VistaButtonTest.VistaButton
        Me.NaviBand6 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.NaviGroup9 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton39 = New VistaButtonTest.VistaButton
        Me.VistaButton21 = New VistaButtonTest.VistaButton
        Me.VistaButton38 = New VistaButtonTest.VistaButton
        Me.NaviGroup8 = New Fenromex.NavigationBar.NaviGroup(Me.components)
        Me.VistaButton41 = New VistaButtonTest.VistaButton
        Me.VistaButton29 = New VistaButtonTest.VistaButton
        Me.VistaButton20 = New VistaButtonTest.VistaButton
        Me.VistaButton40 = New VistaButtonTest.VistaButton
        Me.VistaButton22 = New VistaButtonTest.VistaButton
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.VistaClock1 = New CNPOPSOFT.Controls.VistaClock
        Me.WStext = New FastColoredTextBoxNS.FastColoredTextBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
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
        Me.HexBox1 = New Be.Windows.Forms.HexBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.BckButton = New System.Windows.Forms.ToolStripButton
        Me.NextButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.btnFixtext = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ProbeLabel = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NaviBand2 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.NaviBand3 = New Fenromex.NavigationBar.NaviBand(Me.components)
        Me.OpenFileDialog1 = New Vista_Api.OpenFileDialog
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        Me.DelStartWith1 = New DelStartWith
        Me.XDelete1 = New XDelete
        Me.Gomma1 = New Gomma
        Me.Cdownloadz1 = New Cdownloadz
        Me.CExtractLink1 = New CExtractLink
        Me.ItemsDeleter1 = New ItemsDeleter
        Me.GrSplit1 = New GrSplit
        Me.Numbers1 = New Numbers
        Me.ItemAdder1 = New ItemAdder
        Me.Ro2o1 = New Ro2o
        Me.Ro2m1 = New Ro2m
        Me.Letters1 = New Letters
        Me.Repeating1 = New Repeating
        Me.Ro2oLL1 = New Ro2oLL
        Me.Ro2C1 = New Ro2C
        Me.Ro2oF1 = New Ro2oF
        Me.Ro2oL1 = New Ro2oL
        Me.Ro2ob1 = New Ro2ob
        Me.Searcher1 = New Searcher
        Me.CSort1 = New cSort
        Me.Ascee1 = New ASCEE
        Me.MD51 = New MD5
        Me.CipherDecipher1 = New CipherDecipher
        Me.CurrencyToText1 = New CurrencyToText
        Me.Fnumber1 = New Fnumber
        Me.CTrim1 = New CTrim
        Me.Bysplit1 = New bysplit
        Me.Byletter1 = New byletter
        Me.ByLine1 = New byLine
        Me.Convertor1 = New Convertor
        Me.Ra2a1 = New Ra2a
        Me.SplitText1 = New SplitText
        Me.GrJoin1 = New GrJoin
        Me.CodeLibrary1 = New CodeLibrary
        Me.CodDatabase1 = New CodDatabase
        Me.PRo2o1 = New PRo2o
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.NaviBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviBar2.SuspendLayout()
        Me.NaviBand4.ClientArea.SuspendLayout()
        Me.NaviBand4.SuspendLayout()
        CType(Me.NaviGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup12.SuspendLayout()
        Me.NaviBand5.ClientArea.SuspendLayout()
        Me.NaviBand5.SuspendLayout()
        CType(Me.NaviGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup11.SuspendLayout()
        CType(Me.NaviGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup4.SuspendLayout()
        CType(Me.NaviGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup6.SuspendLayout()
        Me.NaviBand7.ClientArea.SuspendLayout()
        Me.NaviBand7.SuspendLayout()
        Me.ToolStrip7.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.NaviBand1.ClientArea.SuspendLayout()
        Me.NaviBand1.SuspendLayout()
        CType(Me.NaviGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup10.SuspendLayout()
        CType(Me.NaviGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup7.SuspendLayout()
        CType(Me.NaviGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup5.SuspendLayout()
        CType(Me.NaviGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup3.SuspendLayout()
        CType(Me.NaviGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup2.SuspendLayout()
        CType(Me.NaviGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup1.SuspendLayout()
        Me.NaviBand6.ClientArea.SuspendLayout()
        Me.NaviBand6.SuspendLayout()
        CType(Me.NaviGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup9.SuspendLayout()
        CType(Me.NaviGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NaviGroup8.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.NaviBand2.SuspendLayout()
        Me.NaviBand3.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.NaviBar2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Ivory
        Me.SplitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusStrip1)
        Me.SplitContainer1.Size = New System.Drawing.Size(787, 635)
        Me.SplitContainer1.SplitterDistance = 219
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 0
        '
        'NaviBar2
        '
        Me.NaviBar2.ActiveBand = Me.NaviBand1
        Me.NaviBar2.Controls.Add(Me.NaviBand1)
        Me.NaviBar2.Controls.Add(Me.NaviBand6)
        Me.NaviBar2.Controls.Add(Me.NaviBand7)
        Me.NaviBar2.Controls.Add(Me.NaviBand5)
        Me.NaviBar2.Controls.Add(Me.NaviBand4)
        Me.NaviBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NaviBar2.Location = New System.Drawing.Point(0, 0)
        Me.NaviBar2.Name = "NaviBar2"
        Me.NaviBar2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NaviBar2.ShowCollapseButton = False
        Me.NaviBar2.ShowMoreOptionsButton = False
        Me.NaviBar2.Size = New System.Drawing.Size(217, 633)
        Me.NaviBar2.TabIndex = 11
        Me.NaviBar2.Text = "NaviBar2"
        '
        'NaviBand4
        '
        Me.NaviBand4.ClientArea.Controls.Add(Me.NaviGroup12)
        Me.NaviBand4.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand4.ClientArea.Name = "ClientArea"
        Me.NaviBand4.ClientArea.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand4.ClientArea.TabIndex = 0
        Me.NaviBand4.Location = New System.Drawing.Point(1, 27)
        Me.NaviBand4.Name = "NaviBand4"
        Me.NaviBand4.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand4.SmallImage = CType(resources.GetObject("NaviBand4.SmallImage"), System.Drawing.Image)
        Me.NaviBand4.TabIndex = 12
        Me.NaviBand4.Text = "Gomma"
        '
        'NaviGroup12
        '
        Me.NaviGroup12.Caption = "Code Partition"
        Me.NaviGroup12.Controls.Add(Me.CommandLink3)
        Me.NaviGroup12.Controls.Add(Me.CommandLink2)
        Me.NaviGroup12.Controls.Add(Me.CommandLink1)
        Me.NaviGroup12.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup12.Expanded = False
        Me.NaviGroup12.ExpandedHeight = 180
        Me.NaviGroup12.HeaderContextMenuStrip = Nothing
        Me.NaviGroup12.Location = New System.Drawing.Point(0, 0)
        Me.NaviGroup12.Name = "NaviGroup12"
        Me.NaviGroup12.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup12.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup12.TabIndex = 0
        '
        'CommandLink3
        '
        Me.CommandLink3.BackColor = System.Drawing.Color.White
        Me.CommandLink3.Description = Nothing
        Me.CommandLink3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandLink3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink3.Location = New System.Drawing.Point(1, 116)
        Me.CommandLink3.Name = "CommandLink3"
        Me.CommandLink3.Size = New System.Drawing.Size(213, 47)
        Me.CommandLink3.TabIndex = 2
        Me.CommandLink3.TabStop = False
        Me.CommandLink3.Text = "Go Coding"
        Me.CommandLink3.UseVisualStyleBackColor = False
        '
        'CommandLink2
        '
        Me.CommandLink2.BackColor = System.Drawing.Color.White
        Me.CommandLink2.Description = Nothing
        Me.CommandLink2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandLink2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink2.Location = New System.Drawing.Point(1, 69)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Size = New System.Drawing.Size(213, 47)
        Me.CommandLink2.TabIndex = 1
        Me.CommandLink2.TabStop = False
        Me.CommandLink2.Text = "Go Databasing"
        Me.CommandLink2.UseVisualStyleBackColor = False
        '
        'CommandLink1
        '
        Me.CommandLink1.BackColor = System.Drawing.Color.White
        Me.CommandLink1.Description = Nothing
        Me.CommandLink1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(1, 22)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(213, 47)
        Me.CommandLink1.TabIndex = 0
        Me.CommandLink1.TabStop = False
        Me.CommandLink1.Text = "Go Programming"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'NaviBand5
        '
        Me.NaviBand5.ClientArea.Controls.Add(Me.NaviGroup11)
        Me.NaviBand5.ClientArea.Controls.Add(Me.NaviGroup4)
        Me.NaviBand5.ClientArea.Controls.Add(Me.NaviGroup6)
        Me.NaviBand5.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand5.ClientArea.Name = "ClientArea"
        Me.NaviBand5.ClientArea.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand5.ClientArea.TabIndex = 0
        Me.NaviBand5.Location = New System.Drawing.Point(1, 27)
        Me.NaviBand5.Name = "NaviBand5"
        Me.NaviBand5.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand5.SmallImage = CType(resources.GetObject("NaviBand5.SmallImage"), System.Drawing.Image)
        Me.NaviBand5.TabIndex = 3
        Me.NaviBand5.Text = "Extra"
        '
        'NaviGroup11
        '
        Me.NaviGroup11.Caption = "Websites"
        Me.NaviGroup11.Controls.Add(Me.VistaButton33)
        Me.NaviGroup11.Controls.Add(Me.VistaButton34)
        Me.NaviGroup11.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup11.Expanded = False
        Me.NaviGroup11.HeaderContextMenuStrip = Nothing
        Me.NaviGroup11.Location = New System.Drawing.Point(0, 40)
        Me.NaviGroup11.Name = "NaviGroup11"
        Me.NaviGroup11.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup11.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup11.TabIndex = 2
        Me.NaviGroup11.Text = "NaviGroup11"
        '
        'VistaButton33
        '
        Me.VistaButton33.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton33.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton33.ButtonText = "DownloaderZ"
        Me.VistaButton33.CornerRadius = 0
        Me.VistaButton33.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton33.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton33.Name = "VistaButton33"
        Me.VistaButton33.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton33.TabIndex = 8
        '
        'VistaButton34
        '
        Me.VistaButton34.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton34.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton34.ButtonText = "Extract Links"
        Me.VistaButton34.CornerRadius = 0
        Me.VistaButton34.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton34.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton34.Name = "VistaButton34"
        Me.VistaButton34.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton34.TabIndex = 5
        '
        'NaviGroup4
        '
        Me.NaviGroup4.Caption = "Numbers"
        Me.NaviGroup4.Controls.Add(Me.VistaButton16)
        Me.NaviGroup4.Controls.Add(Me.VistaButton9)
        Me.NaviGroup4.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup4.Expanded = False
        Me.NaviGroup4.ExpandedHeight = 80
        Me.NaviGroup4.HeaderContextMenuStrip = Nothing
        Me.NaviGroup4.Location = New System.Drawing.Point(0, 20)
        Me.NaviGroup4.Name = "NaviGroup4"
        Me.NaviGroup4.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup4.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup4.TabIndex = 1
        Me.NaviGroup4.Text = "NaviGroup4"
        '
        'VistaButton16
        '
        Me.VistaButton16.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton16.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton16.ButtonText = "Format Number"
        Me.VistaButton16.CornerRadius = 0
        Me.VistaButton16.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton16.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton16.Name = "VistaButton16"
        Me.VistaButton16.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton16.TabIndex = 8
        '
        'VistaButton9
        '
        Me.VistaButton9.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton9.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton9.ButtonText = "Number Convertor"
        Me.VistaButton9.CornerRadius = 0
        Me.VistaButton9.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton9.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton9.Name = "VistaButton9"
        Me.VistaButton9.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton9.TabIndex = 5
        '
        'NaviGroup6
        '
        Me.NaviGroup6.Caption = "Information"
        Me.NaviGroup6.Controls.Add(Me.VistaButton12)
        Me.NaviGroup6.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup6.Expanded = False
        Me.NaviGroup6.ExpandedHeight = 50
        Me.NaviGroup6.HeaderContextMenuStrip = Nothing
        Me.NaviGroup6.Location = New System.Drawing.Point(0, 0)
        Me.NaviGroup6.Name = "NaviGroup6"
        Me.NaviGroup6.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup6.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup6.TabIndex = 0
        Me.NaviGroup6.Text = "NaviGroup6"
        '
        'VistaButton12
        '
        Me.VistaButton12.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton12.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton12.ButtonText = "Clock"
        Me.VistaButton12.CornerRadius = 0
        Me.VistaButton12.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton12.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton12.Name = "VistaButton12"
        Me.VistaButton12.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton12.TabIndex = 5
        '
        'NaviBand7
        '
        Me.NaviBand7.ClientArea.Controls.Add(Me.ToolStrip7)
        Me.NaviBand7.ClientArea.Controls.Add(Me.ToolStrip6)
        Me.NaviBand7.ClientArea.Controls.Add(Me.ToolStrip5)
        Me.NaviBand7.ClientArea.Controls.Add(Me.ToolStrip4)
        Me.NaviBand7.ClientArea.Controls.Add(Me.ToolStrip3)
        Me.NaviBand7.ClientArea.Controls.Add(Me.ToolStrip2)
        Me.NaviBand7.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand7.ClientArea.Name = "ClientArea"
        Me.NaviBand7.ClientArea.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand7.ClientArea.TabIndex = 0
        Me.NaviBand7.Location = New System.Drawing.Point(1, 27)
        Me.NaviBand7.Name = "NaviBand7"
        Me.NaviBand7.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand7.SmallImage = CType(resources.GetObject("NaviBand7.SmallImage"), System.Drawing.Image)
        Me.NaviBand7.TabIndex = 7
        Me.NaviBand7.Text = "Color"
        '
        'ToolStrip7
        '
        Me.ToolStrip7.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton10})
        Me.ToolStrip7.Location = New System.Drawing.Point(0, 125)
        Me.ToolStrip7.Name = "ToolStrip7"
        Me.ToolStrip7.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip7.TabIndex = 5
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.AutoSize = False
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButton10.Text = "HotPink"
        '
        'ToolStrip6
        '
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 100)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip6.TabIndex = 4
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.AutoSize = False
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButton9.Text = "Orange Red"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton8})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 75)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip5.TabIndex = 3
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.AutoSize = False
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButton8.Text = "Dodger Blue"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton7})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 50)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip4.TabIndex = 2
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.AutoSize = False
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripButton7.Text = "Bronze"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip3.TabIndex = 1
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.AutoSize = False
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripButton6.Text = "Silver"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(215, 25)
        Me.ToolStrip2.TabIndex = 0
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton5.Text = "Gold"
        '
        'NaviBand1
        '
        Me.NaviBand1.ClientArea.AutoScroll = True
        Me.NaviBand1.ClientArea.Controls.Add(Me.NaviGroup10)
        Me.NaviBand1.ClientArea.Controls.Add(Me.NaviGroup7)
        Me.NaviBand1.ClientArea.Controls.Add(Me.NaviGroup5)
        Me.NaviBand1.ClientArea.Controls.Add(Me.NaviGroup3)
        Me.NaviBand1.ClientArea.Controls.Add(Me.NaviGroup2)
        Me.NaviBand1.ClientArea.Controls.Add(Me.NaviGroup1)
        Me.NaviBand1.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand1.ClientArea.Name = "ClientArea"
        Me.NaviBand1.ClientArea.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand1.ClientArea.TabIndex = 0
        Me.NaviBand1.Location = New System.Drawing.Point(1, 27)
        Me.NaviBand1.Name = "NaviBand1"
        Me.NaviBand1.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand1.SmallImage = CType(resources.GetObject("NaviBand1.SmallImage"), System.Drawing.Image)
        Me.NaviBand1.TabIndex = 3
        Me.NaviBand1.Text = "Text Pane"
        '
        'NaviGroup10
        '
        Me.NaviGroup10.Caption = "Split/Join"
        Me.NaviGroup10.Controls.Add(Me.VistaButton31)
        Me.NaviGroup10.Controls.Add(Me.VistaButton30)
        Me.NaviGroup10.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup10.Expanded = False
        Me.NaviGroup10.ExpandedHeight = 77
        Me.NaviGroup10.HeaderContextMenuStrip = Nothing
        Me.NaviGroup10.Location = New System.Drawing.Point(0, 100)
        Me.NaviGroup10.Name = "NaviGroup10"
        Me.NaviGroup10.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup10.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup10.TabIndex = 5
        Me.NaviGroup10.Text = "NaviGroup10"
        '
        'VistaButton31
        '
        Me.VistaButton31.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton31.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton31.ButtonText = "Join"
        Me.VistaButton31.CornerRadius = 0
        Me.VistaButton31.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton31.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton31.Name = "VistaButton31"
        Me.VistaButton31.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton31.TabIndex = 10
        '
        'VistaButton30
        '
        Me.VistaButton30.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton30.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton30.ButtonText = "Split"
        Me.VistaButton30.CornerRadius = 0
        Me.VistaButton30.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton30.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton30.Name = "VistaButton30"
        Me.VistaButton30.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton30.TabIndex = 9
        '
        'NaviGroup7
        '
        Me.NaviGroup7.Caption = "Encryptions"
        Me.NaviGroup7.Controls.Add(Me.VistaButton18)
        Me.NaviGroup7.Controls.Add(Me.VistaButton17)
        Me.NaviGroup7.Controls.Add(Me.VistaButton15)
        Me.NaviGroup7.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup7.Expanded = False
        Me.NaviGroup7.ExpandedHeight = 106
        Me.NaviGroup7.HeaderContextMenuStrip = Nothing
        Me.NaviGroup7.Location = New System.Drawing.Point(0, 80)
        Me.NaviGroup7.Name = "NaviGroup7"
        Me.NaviGroup7.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup7.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup7.TabIndex = 4
        Me.NaviGroup7.Text = "NaviGroup7"
        '
        'VistaButton18
        '
        Me.VistaButton18.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton18.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton18.ButtonText = "Cipher/Decipher"
        Me.VistaButton18.CornerRadius = 0
        Me.VistaButton18.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton18.Location = New System.Drawing.Point(1, 76)
        Me.VistaButton18.Name = "VistaButton18"
        Me.VistaButton18.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton18.TabIndex = 10
        '
        'VistaButton17
        '
        Me.VistaButton17.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton17.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton17.ButtonText = "Ascii/Ebcdic"
        Me.VistaButton17.CornerRadius = 0
        Me.VistaButton17.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton17.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton17.Name = "VistaButton17"
        Me.VistaButton17.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton17.TabIndex = 9
        '
        'VistaButton15
        '
        Me.VistaButton15.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton15.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton15.ButtonText = "MD5"
        Me.VistaButton15.CornerRadius = 0
        Me.VistaButton15.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton15.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton15.Name = "VistaButton15"
        Me.VistaButton15.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton15.TabIndex = 8
        '
        'NaviGroup5
        '
        Me.NaviGroup5.Caption = "Format Managed"
        Me.NaviGroup5.Controls.Add(Me.VistaButton24)
        Me.NaviGroup5.Controls.Add(Me.VistaButton19)
        Me.NaviGroup5.Controls.Add(Me.VistaButton14)
        Me.NaviGroup5.Controls.Add(Me.VistaButton13)
        Me.NaviGroup5.Controls.Add(Me.VistaButton11)
        Me.NaviGroup5.Controls.Add(Me.VistaButton6)
        Me.NaviGroup5.Controls.Add(Me.VistaButton10)
        Me.NaviGroup5.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup5.Expanded = False
        Me.NaviGroup5.ExpandedHeight = 214
        Me.NaviGroup5.HeaderContextMenuStrip = Nothing
        Me.NaviGroup5.Location = New System.Drawing.Point(0, 60)
        Me.NaviGroup5.Name = "NaviGroup5"
        Me.NaviGroup5.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup5.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup5.TabIndex = 3
        Me.NaviGroup5.Text = "NaviGroup5"
        '
        'VistaButton24
        '
        Me.VistaButton24.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton24.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton24.ButtonText = "Repeat"
        Me.VistaButton24.CornerRadius = 0
        Me.VistaButton24.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton24.Location = New System.Drawing.Point(1, 184)
        Me.VistaButton24.Name = "VistaButton24"
        Me.VistaButton24.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton24.TabIndex = 9
        '
        'VistaButton19
        '
        Me.VistaButton19.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton19.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton19.ButtonText = "Sort"
        Me.VistaButton19.CornerRadius = 0
        Me.VistaButton19.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton19.Location = New System.Drawing.Point(1, 157)
        Me.VistaButton19.Name = "VistaButton19"
        Me.VistaButton19.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton19.TabIndex = 8
        '
        'VistaButton14
        '
        Me.VistaButton14.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton14.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton14.ButtonText = "By Number"
        Me.VistaButton14.CornerRadius = 0
        Me.VistaButton14.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton14.Location = New System.Drawing.Point(1, 130)
        Me.VistaButton14.Name = "VistaButton14"
        Me.VistaButton14.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton14.TabIndex = 7
        '
        'VistaButton13
        '
        Me.VistaButton13.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton13.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton13.ButtonText = "Trim"
        Me.VistaButton13.CornerRadius = 0
        Me.VistaButton13.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton13.Location = New System.Drawing.Point(1, 103)
        Me.VistaButton13.Name = "VistaButton13"
        Me.VistaButton13.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton13.TabIndex = 6
        '
        'VistaButton11
        '
        Me.VistaButton11.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton11.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton11.ButtonText = "By Delimiter"
        Me.VistaButton11.CornerRadius = 0
        Me.VistaButton11.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton11.Location = New System.Drawing.Point(1, 76)
        Me.VistaButton11.Name = "VistaButton11"
        Me.VistaButton11.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton11.TabIndex = 5
        '
        'VistaButton6
        '
        Me.VistaButton6.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton6.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton6.ButtonText = "By Letters"
        Me.VistaButton6.CornerRadius = 0
        Me.VistaButton6.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton6.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton6.Name = "VistaButton6"
        Me.VistaButton6.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton6.TabIndex = 3
        '
        'VistaButton10
        '
        Me.VistaButton10.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton10.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton10.ButtonText = "By Line"
        Me.VistaButton10.CornerRadius = 0
        Me.VistaButton10.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton10.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton10.Name = "VistaButton10"
        Me.VistaButton10.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton10.TabIndex = 4
        '
        'NaviGroup3
        '
        Me.NaviGroup3.Caption = "Delete Managed"
        Me.NaviGroup3.Controls.Add(Me.VistaButton37)
        Me.NaviGroup3.Controls.Add(Me.VistaButton35)
        Me.NaviGroup3.Controls.Add(Me.VistaButton32)
        Me.NaviGroup3.Controls.Add(Me.VistaButton7)
        Me.NaviGroup3.Controls.Add(Me.VistaButton8)
        Me.NaviGroup3.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup3.Expanded = False
        Me.NaviGroup3.ExpandedHeight = 164
        Me.NaviGroup3.HeaderContextMenuStrip = Nothing
        Me.NaviGroup3.Location = New System.Drawing.Point(0, 40)
        Me.NaviGroup3.Name = "NaviGroup3"
        Me.NaviGroup3.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup3.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup3.TabIndex = 2
        Me.NaviGroup3.Text = "NaviGroup3"
        '
        'VistaButton37
        '
        Me.VistaButton37.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton37.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton37.ButtonText = "SE-Lines-Deleter"
        Me.VistaButton37.CornerRadius = 0
        Me.VistaButton37.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton37.Location = New System.Drawing.Point(1, 130)
        Me.VistaButton37.Name = "VistaButton37"
        Me.VistaButton37.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton37.TabIndex = 8
        '
        'VistaButton35
        '
        Me.VistaButton35.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton35.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton35.ButtonText = "Lines-Deleter"
        Me.VistaButton35.CornerRadius = 0
        Me.VistaButton35.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton35.Location = New System.Drawing.Point(1, 103)
        Me.VistaButton35.Name = "VistaButton35"
        Me.VistaButton35.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton35.TabIndex = 6
        '
        'VistaButton32
        '
        Me.VistaButton32.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton32.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton32.ButtonText = "Lines-Letters"
        Me.VistaButton32.CornerRadius = 0
        Me.VistaButton32.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton32.Location = New System.Drawing.Point(1, 76)
        Me.VistaButton32.Name = "VistaButton32"
        Me.VistaButton32.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton32.TabIndex = 5
        '
        'VistaButton7
        '
        Me.VistaButton7.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton7.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton7.ButtonText = "Letters"
        Me.VistaButton7.CornerRadius = 0
        Me.VistaButton7.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton7.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton7.Name = "VistaButton7"
        Me.VistaButton7.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton7.TabIndex = 3
        '
        'VistaButton8
        '
        Me.VistaButton8.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton8.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton8.ButtonText = "Split"
        Me.VistaButton8.CornerRadius = 0
        Me.VistaButton8.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton8.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton8.Name = "VistaButton8"
        Me.VistaButton8.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton8.TabIndex = 4
        '
        'NaviGroup2
        '
        Me.NaviGroup2.Caption = "Replace Managed"
        Me.NaviGroup2.Controls.Add(Me.VistaButton28)
        Me.NaviGroup2.Controls.Add(Me.VistaButton27)
        Me.NaviGroup2.Controls.Add(Me.VistaButton26)
        Me.NaviGroup2.Controls.Add(Me.VistaButton1)
        Me.NaviGroup2.Controls.Add(Me.VistaButton5)
        Me.NaviGroup2.Controls.Add(Me.VistaButton25)
        Me.NaviGroup2.Controls.Add(Me.VistaButton23)
        Me.NaviGroup2.Controls.Add(Me.VistaButton36)
        Me.NaviGroup2.Controls.Add(Me.VistaButton4)
        Me.NaviGroup2.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup2.Expanded = False
        Me.NaviGroup2.ExpandedHeight = 277
        Me.NaviGroup2.HeaderContextMenuStrip = Nothing
        Me.NaviGroup2.Location = New System.Drawing.Point(0, 20)
        Me.NaviGroup2.Name = "NaviGroup2"
        Me.NaviGroup2.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup2.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup2.TabIndex = 1
        Me.NaviGroup2.Text = "NaviGroup2"
        '
        'VistaButton28
        '
        Me.VistaButton28.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton28.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton28.ButtonText = "Replace Line that starts with"
        Me.VistaButton28.CornerRadius = 0
        Me.VistaButton28.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton28.Location = New System.Drawing.Point(1, 238)
        Me.VistaButton28.Name = "VistaButton28"
        Me.VistaButton28.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton28.TabIndex = 10
        '
        'VistaButton27
        '
        Me.VistaButton27.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton27.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton27.ButtonText = "Replace After Char"
        Me.VistaButton27.CornerRadius = 0
        Me.VistaButton27.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton27.Location = New System.Drawing.Point(1, 211)
        Me.VistaButton27.Name = "VistaButton27"
        Me.VistaButton27.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton27.TabIndex = 9
        '
        'VistaButton26
        '
        Me.VistaButton26.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton26.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton26.ButtonText = "Replace First Text"
        Me.VistaButton26.CornerRadius = 0
        Me.VistaButton26.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton26.Location = New System.Drawing.Point(1, 184)
        Me.VistaButton26.Name = "VistaButton26"
        Me.VistaButton26.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton26.TabIndex = 8
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton1.ButtonText = "Replace With More"
        Me.VistaButton1.CornerRadius = 0
        Me.VistaButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton1.Location = New System.Drawing.Point(1, 157)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton1.TabIndex = 3
        '
        'VistaButton5
        '
        Me.VistaButton5.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton5.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton5.ButtonText = "Alternation"
        Me.VistaButton5.CornerRadius = 0
        Me.VistaButton5.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton5.Location = New System.Drawing.Point(1, 130)
        Me.VistaButton5.Name = "VistaButton5"
        Me.VistaButton5.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton5.TabIndex = 5
        '
        'VistaButton25
        '
        Me.VistaButton25.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton25.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton25.ButtonText = "Replace Line if ... exist"
        Me.VistaButton25.CornerRadius = 0
        Me.VistaButton25.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton25.Location = New System.Drawing.Point(1, 103)
        Me.VistaButton25.Name = "VistaButton25"
        Me.VistaButton25.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton25.TabIndex = 7
        '
        'VistaButton23
        '
        Me.VistaButton23.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton23.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton23.ButtonText = "Replace Between"
        Me.VistaButton23.CornerRadius = 0
        Me.VistaButton23.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton23.Location = New System.Drawing.Point(1, 76)
        Me.VistaButton23.Name = "VistaButton23"
        Me.VistaButton23.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton23.TabIndex = 6
        '
        'VistaButton36
        '
        Me.VistaButton36.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton36.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton36.ButtonText = "Parallel Replace"
        Me.VistaButton36.CornerRadius = 0
        Me.VistaButton36.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton36.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton36.Name = "VistaButton36"
        Me.VistaButton36.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton36.TabIndex = 11
        '
        'VistaButton4
        '
        Me.VistaButton4.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton4.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton4.ButtonText = "Replace"
        Me.VistaButton4.CornerRadius = 0
        Me.VistaButton4.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton4.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton4.Name = "VistaButton4"
        Me.VistaButton4.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton4.TabIndex = 4
        '
        'NaviGroup1
        '
        Me.NaviGroup1.Caption = "Add Managed"
        Me.NaviGroup1.Controls.Add(Me.VistaButton3)
        Me.NaviGroup1.Controls.Add(Me.VistaButton2)
        Me.NaviGroup1.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup1.Expanded = False
        Me.NaviGroup1.ExpandedHeight = 84
        Me.NaviGroup1.HeaderContextMenuStrip = Nothing
        Me.NaviGroup1.Location = New System.Drawing.Point(0, 0)
        Me.NaviGroup1.Name = "NaviGroup1"
        Me.NaviGroup1.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup1.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup1.TabIndex = 0
        Me.NaviGroup1.Text = "Fenromex"
        '
        'VistaButton3
        '
        Me.VistaButton3.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton3.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton3.ButtonText = "Add Numbers"
        Me.VistaButton3.CornerRadius = 0
        Me.VistaButton3.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton3.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton3.Name = "VistaButton3"
        Me.VistaButton3.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton3.TabIndex = 2
        '
        'VistaButton2
        '
        Me.VistaButton2.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton2.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton2.ButtonText = "Item Adder"
        Me.VistaButton2.CornerRadius = 0
        Me.VistaButton2.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton2.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton2.Name = "VistaButton2"
        Me.VistaButton2.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton2.TabIndex = 1
        '
        'NaviBand6
        '
        Me.NaviBand6.ClientArea.Controls.Add(Me.NaviGroup9)
        Me.NaviBand6.ClientArea.Controls.Add(Me.NaviGroup8)
        Me.NaviBand6.ClientArea.Controls.Add(Me.VistaButton22)
        Me.NaviBand6.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand6.ClientArea.Name = "ClientArea"
        Me.NaviBand6.ClientArea.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand6.ClientArea.TabIndex = 0
        Me.NaviBand6.Location = New System.Drawing.Point(1, 27)
        Me.NaviBand6.Name = "NaviBand6"
        Me.NaviBand6.Size = New System.Drawing.Size(215, 566)
        Me.NaviBand6.SmallImage = CType(resources.GetObject("NaviBand6.SmallImage"), System.Drawing.Image)
        Me.NaviBand6.TabIndex = 5
        Me.NaviBand6.Text = "Files"
        '
        'NaviGroup9
        '
        Me.NaviGroup9.Caption = "Names"
        Me.NaviGroup9.Controls.Add(Me.VistaButton39)
        Me.NaviGroup9.Controls.Add(Me.VistaButton21)
        Me.NaviGroup9.Controls.Add(Me.VistaButton38)
        Me.NaviGroup9.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup9.Expanded = False
        Me.NaviGroup9.ExpandedHeight = 104
        Me.NaviGroup9.HeaderContextMenuStrip = Nothing
        Me.NaviGroup9.Location = New System.Drawing.Point(0, 47)
        Me.NaviGroup9.Name = "NaviGroup9"
        Me.NaviGroup9.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup9.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup9.TabIndex = 2
        Me.NaviGroup9.Text = "NaviGroup9"
        '
        'VistaButton39
        '
        Me.VistaButton39.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton39.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton39.ButtonText = "Numbering"
        Me.VistaButton39.CornerRadius = 0
        Me.VistaButton39.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton39.Location = New System.Drawing.Point(1, 76)
        Me.VistaButton39.Name = "VistaButton39"
        Me.VistaButton39.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton39.TabIndex = 9
        '
        'VistaButton21
        '
        Me.VistaButton21.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton21.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton21.ButtonText = "Ucase"
        Me.VistaButton21.CornerRadius = 0
        Me.VistaButton21.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton21.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton21.Name = "VistaButton21"
        Me.VistaButton21.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton21.TabIndex = 8
        '
        'VistaButton38
        '
        Me.VistaButton38.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton38.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton38.ButtonText = "Replace"
        Me.VistaButton38.CornerRadius = 0
        Me.VistaButton38.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton38.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton38.Name = "VistaButton38"
        Me.VistaButton38.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton38.TabIndex = 7
        '
        'NaviGroup8
        '
        Me.NaviGroup8.Caption = "Contains"
        Me.NaviGroup8.Controls.Add(Me.VistaButton41)
        Me.NaviGroup8.Controls.Add(Me.VistaButton29)
        Me.NaviGroup8.Controls.Add(Me.VistaButton20)
        Me.NaviGroup8.Controls.Add(Me.VistaButton40)
        Me.NaviGroup8.Dock = System.Windows.Forms.DockStyle.Top
        Me.NaviGroup8.Expanded = False
        Me.NaviGroup8.ExpandedHeight = 131
        Me.NaviGroup8.HeaderContextMenuStrip = Nothing
        Me.NaviGroup8.Location = New System.Drawing.Point(0, 27)
        Me.NaviGroup8.Name = "NaviGroup8"
        Me.NaviGroup8.Padding = New System.Windows.Forms.Padding(1, 22, 1, 1)
        Me.NaviGroup8.Size = New System.Drawing.Size(215, 20)
        Me.NaviGroup8.TabIndex = 1
        Me.NaviGroup8.Text = "NaviGroup8"
        '
        'VistaButton41
        '
        Me.VistaButton41.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton41.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton41.ButtonText = "Find"
        Me.VistaButton41.CornerRadius = 0
        Me.VistaButton41.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton41.Location = New System.Drawing.Point(1, 103)
        Me.VistaButton41.Name = "VistaButton41"
        Me.VistaButton41.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton41.TabIndex = 8
        '
        'VistaButton29
        '
        Me.VistaButton29.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton29.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton29.ButtonText = "Replace"
        Me.VistaButton29.CornerRadius = 0
        Me.VistaButton29.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton29.Location = New System.Drawing.Point(1, 76)
        Me.VistaButton29.Name = "VistaButton29"
        Me.VistaButton29.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton29.TabIndex = 6
        '
        'VistaButton20
        '
        Me.VistaButton20.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton20.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton20.ButtonText = "Binary Replace"
        Me.VistaButton20.CornerRadius = 0
        Me.VistaButton20.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton20.Location = New System.Drawing.Point(1, 49)
        Me.VistaButton20.Name = "VistaButton20"
        Me.VistaButton20.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton20.TabIndex = 5
        '
        'VistaButton40
        '
        Me.VistaButton40.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton40.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton40.ButtonText = "Muti Binary Replace"
        Me.VistaButton40.CornerRadius = 0
        Me.VistaButton40.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton40.Location = New System.Drawing.Point(1, 22)
        Me.VistaButton40.Name = "VistaButton40"
        Me.VistaButton40.Size = New System.Drawing.Size(213, 27)
        Me.VistaButton40.TabIndex = 7
        '
        'VistaButton22
        '
        Me.VistaButton22.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton22.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton22.ButtonText = "SearchFile"
        Me.VistaButton22.CornerRadius = 0
        Me.VistaButton22.Dock = System.Windows.Forms.DockStyle.Top
        Me.VistaButton22.Location = New System.Drawing.Point(0, 0)
        Me.VistaButton22.Name = "VistaButton22"
        Me.VistaButton22.Size = New System.Drawing.Size(215, 27)
        Me.VistaButton22.TabIndex = 6
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Gold
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DelStartWith1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.XDelete1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Gomma1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Cdownloadz1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CExtractLink1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ItemsDeleter1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GrSplit1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Numbers1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ItemAdder1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2o1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2m1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Letters1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Repeating1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2oLL1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2C1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2oF1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2oL1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ro2ob1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Searcher1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CSort1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ascee1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.MD51)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CipherDecipher1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CurrencyToText1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Fnumber1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CTrim1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Bysplit1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Byletter1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.VistaClock1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ByLine1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Convertor1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Ra2a1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitText1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GrJoin1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CodeLibrary1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CodDatabase1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PRo2o1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.WStext)
        Me.SplitContainer2.Panel2.Controls.Add(Me.HexBox1)
        Me.SplitContainer2.Size = New System.Drawing.Size(564, 586)
        Me.SplitContainer2.SplitterDistance = 310
        Me.SplitContainer2.TabIndex = 1
        '
        'VistaClock1
        '
        Me.VistaClock1.BackColor = System.Drawing.Color.Transparent
        Me.VistaClock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VistaClock1.Location = New System.Drawing.Point(0, 0)
        Me.VistaClock1.Name = "VistaClock1"
        Me.VistaClock1.SecondSpring = True
        Me.VistaClock1.ShowSecond = True
        Me.VistaClock1.Size = New System.Drawing.Size(564, 310)
        Me.VistaClock1.Style = CNPOPSOFT.Controls.VistaClock.VistaClockStyle.invertRed
        Me.VistaClock1.TabIndex = 10
        '
        'WStext
        '
        Me.WStext.AutoScrollMinSize = New System.Drawing.Size(27, 14)
        Me.WStext.BackBrush = Nothing
        Me.WStext.BackColor = System.Drawing.Color.LightGray
        Me.WStext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WStext.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WStext.ContextMenuStrip = Me.ContextMenuStrip1
        Me.WStext.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.WStext.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.WStext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WStext.Location = New System.Drawing.Point(0, 0)
        Me.WStext.Name = "WStext"
        Me.WStext.Paddings = New System.Windows.Forms.Padding(0)
        Me.WStext.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WStext.Size = New System.Drawing.Size(564, 272)
        Me.WStext.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopUpToolStripMenuItem, Me.ToolStripMenuItem1, Me.CopyToolStripMenuItem, Me.CutToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripMenuItem2, Me.SelectAllToolStripMenuItem, Me.ToolStripMenuItem3, Me.OpenFileToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 198)
        '
        'PopUpToolStripMenuItem
        '
        Me.PopUpToolStripMenuItem.Name = "PopUpToolStripMenuItem"
        Me.PopUpToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PopUpToolStripMenuItem.Text = "Pop Up"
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
        'HexBox1
        '
        Me.HexBox1.BytesPerLine = 8
        Me.HexBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HexBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HexBox1.HexCasing = Be.Windows.Forms.HexCasing.Lower
        Me.HexBox1.LineInfoForeColor = System.Drawing.Color.Empty
        Me.HexBox1.LineInfoVisible = True
        Me.HexBox1.Location = New System.Drawing.Point(0, 0)
        Me.HexBox1.Name = "HexBox1"
        Me.HexBox1.ShadowSelectionColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HexBox1.Size = New System.Drawing.Size(564, 272)
        Me.HexBox1.StringViewVisible = True
        Me.HexBox1.TabIndex = 1
        Me.HexBox1.UseFixedBytesPerLine = True
        Me.HexBox1.VScrollBarVisible = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BckButton, Me.NextButton, Me.ToolStripButton3, Me.btnFixtext, Me.ToolStripButton1, Me.ProbeLabel, Me.ToolStripButton2, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(564, 25)
        Me.ToolStrip1.TabIndex = 19
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BckButton
        '
        Me.BckButton.Enabled = False
        Me.BckButton.Image = CType(resources.GetObject("BckButton.Image"), System.Drawing.Image)
        Me.BckButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BckButton.Name = "BckButton"
        Me.BckButton.Size = New System.Drawing.Size(52, 22)
        Me.BckButton.Text = "Back"
        '
        'NextButton
        '
        Me.NextButton.Enabled = False
        Me.NextButton.Image = CType(resources.GetObject("NextButton.Image"), System.Drawing.Image)
        Me.NextButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(51, 22)
        Me.NextButton.Text = "Next"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(60, 22)
        Me.ToolStripButton3.Text = "Home"
        '
        'btnFixtext
        '
        Me.btnFixtext.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnFixtext.Image = CType(resources.GetObject("btnFixtext.Image"), System.Drawing.Image)
        Me.btnFixtext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFixtext.Name = "btnFixtext"
        Me.btnFixtext.Size = New System.Drawing.Size(66, 22)
        Me.btnFixtext.Text = "Fix Text"
        Me.btnFixtext.ToolTipText = "Fix Text means Replace [cr] with [crlf] and [lf] with [crlf]"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripButton1.Text = "Clear"
        '
        'ProbeLabel
        '
        Me.ProbeLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProbeLabel.Name = "ProbeLabel"
        Me.ProbeLabel.Size = New System.Drawing.Size(24, 22)
        Me.ProbeLabel.Text = "0/0"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Checked = True
        Me.ToolStripButton2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Text"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Hex"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 611)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(564, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "State :"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'NaviBand2
        '
        Me.NaviBand2.AllowDrop = True
        Me.NaviBand2.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand2.ClientArea.Name = "ClientArea"
        Me.NaviBand2.ClientArea.Size = New System.Drawing.Size(0, 0)
        Me.NaviBand2.ClientArea.TabIndex = 0
        Me.NaviBand2.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand2.Name = "NaviBand2"
        Me.NaviBand2.Size = New System.Drawing.Size(0, 0)
        Me.NaviBand2.TabIndex = 0
        '
        'NaviBand3
        '
        Me.NaviBand3.AllowDrop = True
        Me.NaviBand3.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand3.ClientArea.Name = "ClientArea"
        Me.NaviBand3.ClientArea.Size = New System.Drawing.Size(0, 0)
        Me.NaviBand3.ClientArea.TabIndex = 0
        Me.NaviBand3.Location = New System.Drawing.Point(0, 0)
        Me.NaviBand3.Name = "NaviBand3"
        Me.NaviBand3.Size = New System.Drawing.Size(0, 0)
        Me.NaviBand3.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = Nothing
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = Nothing
        '
        'DelStartWith1
        '
        Me.DelStartWith1.BackColor = System.Drawing.Color.Transparent
        Me.DelStartWith1.DATA = Nothing
        Me.DelStartWith1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DelStartWith1.Location = New System.Drawing.Point(0, 0)
        Me.DelStartWith1.Name = "DelStartWith1"
        Me.DelStartWith1.Size = New System.Drawing.Size(564, 310)
        Me.DelStartWith1.TabIndex = 9
        '
        'XDelete1
        '
        Me.XDelete1.DATA = Nothing
        Me.XDelete1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XDelete1.Location = New System.Drawing.Point(0, 0)
        Me.XDelete1.Name = "XDelete1"
        Me.XDelete1.Size = New System.Drawing.Size(564, 310)
        Me.XDelete1.TabIndex = 36
        '
        'Gomma1
        '
        Me.Gomma1.DATA = Nothing
        Me.Gomma1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gomma1.Location = New System.Drawing.Point(0, 0)
        Me.Gomma1.Name = "Gomma1"
        Me.Gomma1.Size = New System.Drawing.Size(564, 310)
        Me.Gomma1.TabIndex = 35
        '
        'Cdownloadz1
        '
        Me.Cdownloadz1.DATA = Nothing
        Me.Cdownloadz1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cdownloadz1.Location = New System.Drawing.Point(0, 0)
        Me.Cdownloadz1.Name = "Cdownloadz1"
        Me.Cdownloadz1.Size = New System.Drawing.Size(564, 310)
        Me.Cdownloadz1.TabIndex = 34
        '
        'CExtractLink1
        '
        Me.CExtractLink1.DATA = Nothing
        Me.CExtractLink1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CExtractLink1.Location = New System.Drawing.Point(0, 0)
        Me.CExtractLink1.Name = "CExtractLink1"
        Me.CExtractLink1.Size = New System.Drawing.Size(564, 310)
        Me.CExtractLink1.TabIndex = 33
        '
        'ItemsDeleter1
        '
        Me.ItemsDeleter1.DATA = Nothing
        Me.ItemsDeleter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemsDeleter1.Location = New System.Drawing.Point(0, 0)
        Me.ItemsDeleter1.Name = "ItemsDeleter1"
        Me.ItemsDeleter1.Size = New System.Drawing.Size(564, 310)
        Me.ItemsDeleter1.TabIndex = 32
        '
        'GrSplit1
        '
        Me.GrSplit1.DATA = Nothing
        Me.GrSplit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrSplit1.Location = New System.Drawing.Point(0, 0)
        Me.GrSplit1.Name = "GrSplit1"
        Me.GrSplit1.Size = New System.Drawing.Size(564, 310)
        Me.GrSplit1.TabIndex = 30
        '
        'Numbers1
        '
        Me.Numbers1.DATA = Nothing
        Me.Numbers1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Numbers1.Location = New System.Drawing.Point(0, 0)
        Me.Numbers1.Name = "Numbers1"
        Me.Numbers1.Size = New System.Drawing.Size(564, 310)
        Me.Numbers1.TabIndex = 2
        '
        'ItemAdder1
        '
        Me.ItemAdder1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ItemAdder1.DATA = Nothing
        Me.ItemAdder1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemAdder1.Location = New System.Drawing.Point(0, 0)
        Me.ItemAdder1.Name = "ItemAdder1"
        Me.ItemAdder1.Size = New System.Drawing.Size(564, 310)
        Me.ItemAdder1.TabIndex = 1
        '
        'Ro2o1
        '
        Me.Ro2o1.DATA = Nothing
        Me.Ro2o1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2o1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2o1.Name = "Ro2o1"
        Me.Ro2o1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2o1.TabIndex = 4
        '
        'Ro2m1
        '
        Me.Ro2m1.DATA = Nothing
        Me.Ro2m1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2m1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2m1.Name = "Ro2m1"
        Me.Ro2m1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2m1.TabIndex = 3
        '
        'Letters1
        '
        Me.Letters1.DATA = Nothing
        Me.Letters1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Letters1.Location = New System.Drawing.Point(0, 0)
        Me.Letters1.Name = "Letters1"
        Me.Letters1.Size = New System.Drawing.Size(564, 310)
        Me.Letters1.TabIndex = 6
        '
        'Repeating1
        '
        Me.Repeating1.DATA = Nothing
        Me.Repeating1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Repeating1.Location = New System.Drawing.Point(0, 0)
        Me.Repeating1.Name = "Repeating1"
        Me.Repeating1.Size = New System.Drawing.Size(564, 310)
        Me.Repeating1.TabIndex = 27
        '
        'Ro2oLL1
        '
        Me.Ro2oLL1.DATA = Nothing
        Me.Ro2oLL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2oLL1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2oLL1.Name = "Ro2oLL1"
        Me.Ro2oLL1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2oLL1.TabIndex = 26
        '
        'Ro2C1
        '
        Me.Ro2C1.DATA = Nothing
        Me.Ro2C1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2C1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2C1.Name = "Ro2C1"
        Me.Ro2C1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2C1.TabIndex = 25
        '
        'Ro2oF1
        '
        Me.Ro2oF1.DATA = Nothing
        Me.Ro2oF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2oF1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2oF1.Name = "Ro2oF1"
        Me.Ro2oF1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2oF1.TabIndex = 24
        '
        'Ro2oL1
        '
        Me.Ro2oL1.DATA = Nothing
        Me.Ro2oL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2oL1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2oL1.Name = "Ro2oL1"
        Me.Ro2oL1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2oL1.TabIndex = 23
        '
        'Ro2ob1
        '
        Me.Ro2ob1.DATA = Nothing
        Me.Ro2ob1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ro2ob1.Location = New System.Drawing.Point(0, 0)
        Me.Ro2ob1.Name = "Ro2ob1"
        Me.Ro2ob1.Size = New System.Drawing.Size(564, 310)
        Me.Ro2ob1.TabIndex = 22
        '
        'Searcher1
        '
        Me.Searcher1.DATA = Nothing
        Me.Searcher1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Searcher1.Location = New System.Drawing.Point(0, 0)
        Me.Searcher1.Name = "Searcher1"
        Me.Searcher1.Size = New System.Drawing.Size(564, 310)
        Me.Searcher1.TabIndex = 20
        '
        'CSort1
        '
        Me.CSort1.DATA = Nothing
        Me.CSort1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CSort1.Location = New System.Drawing.Point(0, 0)
        Me.CSort1.Name = "CSort1"
        Me.CSort1.Size = New System.Drawing.Size(564, 310)
        Me.CSort1.TabIndex = 19
        '
        'Ascee1
        '
        Me.Ascee1.DATA = Nothing
        Me.Ascee1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ascee1.Location = New System.Drawing.Point(0, 0)
        Me.Ascee1.Name = "Ascee1"
        Me.Ascee1.Size = New System.Drawing.Size(564, 310)
        Me.Ascee1.TabIndex = 18
        '
        'MD51
        '
        Me.MD51.DATA = Nothing
        Me.MD51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MD51.Location = New System.Drawing.Point(0, 0)
        Me.MD51.Name = "MD51"
        Me.MD51.Size = New System.Drawing.Size(564, 310)
        Me.MD51.TabIndex = 17
        '
        'CipherDecipher1
        '
        Me.CipherDecipher1.DATA = Nothing
        Me.CipherDecipher1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CipherDecipher1.Location = New System.Drawing.Point(0, 0)
        Me.CipherDecipher1.Name = "CipherDecipher1"
        Me.CipherDecipher1.Size = New System.Drawing.Size(564, 310)
        Me.CipherDecipher1.TabIndex = 16
        '
        'CurrencyToText1
        '
        Me.CurrencyToText1.DATA = Nothing
        Me.CurrencyToText1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CurrencyToText1.Location = New System.Drawing.Point(0, 0)
        Me.CurrencyToText1.Name = "CurrencyToText1"
        Me.CurrencyToText1.Size = New System.Drawing.Size(564, 310)
        Me.CurrencyToText1.TabIndex = 15
        '
        'Fnumber1
        '
        Me.Fnumber1.DATA = Nothing
        Me.Fnumber1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fnumber1.Location = New System.Drawing.Point(0, 0)
        Me.Fnumber1.Name = "Fnumber1"
        Me.Fnumber1.Size = New System.Drawing.Size(564, 310)
        Me.Fnumber1.TabIndex = 14
        '
        'CTrim1
        '
        Me.CTrim1.DATA = Nothing
        Me.CTrim1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTrim1.Location = New System.Drawing.Point(0, 0)
        Me.CTrim1.Name = "CTrim1"
        Me.CTrim1.Size = New System.Drawing.Size(564, 310)
        Me.CTrim1.TabIndex = 13
        '
        'Bysplit1
        '
        Me.Bysplit1.BackColor = System.Drawing.Color.Transparent
        Me.Bysplit1.DATA = Nothing
        Me.Bysplit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bysplit1.Location = New System.Drawing.Point(0, 0)
        Me.Bysplit1.Name = "Bysplit1"
        Me.Bysplit1.Size = New System.Drawing.Size(564, 310)
        Me.Bysplit1.TabIndex = 12
        '
        'Byletter1
        '
        Me.Byletter1.DATA = Nothing
        Me.Byletter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Byletter1.Location = New System.Drawing.Point(0, 0)
        Me.Byletter1.Name = "Byletter1"
        Me.Byletter1.Size = New System.Drawing.Size(564, 310)
        Me.Byletter1.TabIndex = 11
        '
        'ByLine1
        '
        Me.ByLine1.DATA = Nothing
        Me.ByLine1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ByLine1.Location = New System.Drawing.Point(0, 0)
        Me.ByLine1.Name = "ByLine1"
        Me.ByLine1.Size = New System.Drawing.Size(564, 310)
        Me.ByLine1.TabIndex = 9
        '
        'Convertor1
        '
        Me.Convertor1.DATA = Nothing
        Me.Convertor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Convertor1.Location = New System.Drawing.Point(0, 0)
        Me.Convertor1.Name = "Convertor1"
        Me.Convertor1.Size = New System.Drawing.Size(564, 310)
        Me.Convertor1.TabIndex = 8
        '
        'Ra2a1
        '
        Me.Ra2a1.DATA = Nothing
        Me.Ra2a1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ra2a1.Location = New System.Drawing.Point(0, 0)
        Me.Ra2a1.Name = "Ra2a1"
        Me.Ra2a1.Size = New System.Drawing.Size(564, 310)
        Me.Ra2a1.TabIndex = 7
        '
        'SplitText1
        '
        Me.SplitText1.DATA = Nothing
        Me.SplitText1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitText1.Location = New System.Drawing.Point(0, 0)
        Me.SplitText1.Name = "SplitText1"
        Me.SplitText1.Size = New System.Drawing.Size(564, 310)
        Me.SplitText1.TabIndex = 5
        '
        'GrJoin1
        '
        Me.GrJoin1.DATA = Nothing
        Me.GrJoin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrJoin1.Location = New System.Drawing.Point(0, 0)
        Me.GrJoin1.Name = "GrJoin1"
        Me.GrJoin1.Size = New System.Drawing.Size(564, 310)
        Me.GrJoin1.TabIndex = 31
        '
        'CodeLibrary1
        '
        Me.CodeLibrary1.BackColor = System.Drawing.Color.Transparent
        Me.CodeLibrary1.DATA = Nothing
        Me.CodeLibrary1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CodeLibrary1.Location = New System.Drawing.Point(0, 0)
        Me.CodeLibrary1.Name = "CodeLibrary1"
        Me.CodeLibrary1.Size = New System.Drawing.Size(564, 310)
        Me.CodeLibrary1.TabIndex = 39
        '
        'CodDatabase1
        '
        Me.CodDatabase1.BackColor = System.Drawing.Color.Transparent
        Me.CodDatabase1.DATA = Nothing
        Me.CodDatabase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CodDatabase1.Location = New System.Drawing.Point(0, 0)
        Me.CodDatabase1.Name = "CodDatabase1"
        Me.CodDatabase1.Size = New System.Drawing.Size(564, 310)
        Me.CodDatabase1.TabIndex = 38
        '
        'PRo2o1
        '
        Me.PRo2o1.DATA = Nothing
        Me.PRo2o1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PRo2o1.Location = New System.Drawing.Point(0, 0)
        Me.PRo2o1.Name = "PRo2o1"
        Me.PRo2o1.Size = New System.Drawing.Size(564, 310)
        Me.PRo2o1.TabIndex = 37
        '
        'Frmmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(787, 635)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(803, 544)
        Me.Name = "Frmmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelteMex (Freeware)"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.NaviBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviBar2.ResumeLayout(False)
        Me.NaviBand4.ClientArea.ResumeLayout(False)
        Me.NaviBand4.ResumeLayout(False)
        CType(Me.NaviGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup12.ResumeLayout(False)
        Me.NaviBand5.ClientArea.ResumeLayout(False)
        Me.NaviBand5.ResumeLayout(False)
        CType(Me.NaviGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup11.ResumeLayout(False)
        CType(Me.NaviGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup4.ResumeLayout(False)
        CType(Me.NaviGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup6.ResumeLayout(False)
        Me.NaviBand7.ClientArea.ResumeLayout(False)
        Me.NaviBand7.ClientArea.PerformLayout()
        Me.NaviBand7.ResumeLayout(False)
        Me.ToolStrip7.ResumeLayout(False)
        Me.ToolStrip7.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.NaviBand1.ClientArea.ResumeLayout(False)
        Me.NaviBand1.ResumeLayout(False)
        CType(Me.NaviGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup10.ResumeLayout(False)
        CType(Me.NaviGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup7.ResumeLayout(False)
        CType(Me.NaviGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup5.ResumeLayout(False)
        CType(Me.NaviGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup3.ResumeLayout(False)
        CType(Me.NaviGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup2.ResumeLayout(False)
        CType(Me.NaviGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup1.ResumeLayout(False)
        Me.NaviBand6.ClientArea.ResumeLayout(False)
        Me.NaviBand6.ResumeLayout(False)
        CType(Me.NaviGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup9.ResumeLayout(False)
        CType(Me.NaviGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NaviGroup8.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.NaviBand2.ResumeLayout(False)
        Me.NaviBand3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
