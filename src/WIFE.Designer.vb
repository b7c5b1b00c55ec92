Partial Class WIFE
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WIFE))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LLY4 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.XIN4 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LLY3 = New System.Windows.Forms.TextBox()
        Me.LLY1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LOOPX1 = New System.Windows.Forms.CheckBox()
        Me.LOOPX2 = New System.Windows.Forms.CheckBox()
        Me.LOOPX3 = New System.Windows.Forms.CheckBox()
        Me.LVX4 = New System.Windows.Forms.ComboBox()
        Me.LVX3 = New System.Windows.Forms.ComboBox()
        Me.LVX2 = New System.Windows.Forms.ComboBox()
        Me.LVX1 = New System.Windows.Forms.ComboBox()
        Me.LOOPZ1 = New System.Windows.Forms.CheckBox()
        Me.LOOPZ2 = New System.Windows.Forms.CheckBox()
        Me.LOOPZ3 = New System.Windows.Forms.CheckBox()
        Me.LOOPZ4 = New System.Windows.Forms.CheckBox()
        Me.LVZ3 = New System.Windows.Forms.ComboBox()
        Me.LVZ2 = New System.Windows.Forms.ComboBox()
        Me.LVZ1 = New System.Windows.Forms.ComboBox()
        Me.LVZ4 = New System.Windows.Forms.ComboBox()
        Me.FVX1 = New System.Windows.Forms.TextBox()
        Me.FVX4 = New System.Windows.Forms.TextBox()
        Me.FVX3 = New System.Windows.Forms.TextBox()
        Me.FVZ1 = New System.Windows.Forms.TextBox()
        Me.LLY2 = New System.Windows.Forms.TextBox()
        Me.XIN1 = New System.Windows.Forms.TextBox()
        Me.XIN3 = New System.Windows.Forms.TextBox()
        Me.XIN2 = New System.Windows.Forms.TextBox()
        Me.FVZ2 = New System.Windows.Forms.TextBox()
        Me.FVZ3 = New System.Windows.Forms.TextBox()
        Me.FVZ4 = New System.Windows.Forms.TextBox()
        Me.ZIN1 = New System.Windows.Forms.TextBox()
        Me.ZIN2 = New System.Windows.Forms.TextBox()
        Me.ZIN3 = New System.Windows.Forms.TextBox()
        Me.ZIN4 = New System.Windows.Forms.TextBox()
        Me.FVX2 = New System.Windows.Forms.TextBox()
        Me.LOOPX4 = New System.Windows.Forms.CheckBox()
        Me.WIFETab = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.InstructBox = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.ResetCASE = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CaseBox = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.NFPLT = New System.Windows.Forms.CheckBox()
        Me.autoqw = New System.Windows.Forms.CheckBox()
        Me.INITGS = New System.Windows.Forms.CheckBox()
        Me.PRINTF = New System.Windows.Forms.CheckBox()
        Me.FFPLT = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtKase = New System.Windows.Forms.TextBox()
        Me.EPS1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.QZMI = New System.Windows.Forms.TextBox()
        Me.EPS2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.QZMR = New System.Windows.Forms.TextBox()
        Me.GAMEPS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IMAX = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.INFX = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.IDEN = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.IL = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.kouf = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ResetMODCON = New System.Windows.Forms.Button()
        Me.ModconBox = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TEmode = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.APB2 = New System.Windows.Forms.TextBox()
        Me.TMmode = New System.Windows.Forms.RadioButton()
        Me.APB1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ResetSTRUCT = New System.Windows.Forms.Button()
        Me.StructBox = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.WVL = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.XPERC1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.XPERC4 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.YPERC1 = New System.Windows.Forms.TextBox()
        Me.XPERC3 = New System.Windows.Forms.TextBox()
        Me.XPERC2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.YPERC4 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.YPERC2 = New System.Windows.Forms.TextBox()
        Me.YPERC3 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.ResetLAYER = New System.Windows.Forms.Button()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.LayerBox = New System.Windows.Forms.GroupBox()
        Me.MATSP = New System.Windows.Forms.TableLayoutPanel()
        Me.MatLabel = New System.Windows.Forms.Label()
        Me.lmatsys = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.ttnumly = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.tl = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.UseID = New System.Windows.Forms.RadioButton()
        Me.UseMATS = New System.Windows.Forms.RadioButton()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.layerno = New System.Windows.Forms.TextBox()
        Me.prevlayer = New System.Windows.Forms.Button()
        Me.nextlayer = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.nloss = New System.Windows.Forms.TextBox()
        Me.yperclabel = New System.Windows.Forms.Label()
        Me.nreal = New System.Windows.Forms.TextBox()
        Me.yplabel = New System.Windows.Forms.Label()
        Me.xperclabel = New System.Windows.Forms.Label()
        Me.xplabel = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.ResetOUTPUT = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.OutputBox = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.FWHPFO = New System.Windows.Forms.CheckBox()
        Me.GAMMAO = New System.Windows.Forms.CheckBox()
        Me.WZRO = New System.Windows.Forms.CheckBox()
        Me.FWHPNO = New System.Windows.Forms.CheckBox()
        Me.WZIO = New System.Windows.Forms.CheckBox()
        Me.QZIO = New System.Windows.Forms.CheckBox()
        Me.QZRO = New System.Windows.Forms.CheckBox()
        Me.LYROUT = New System.Windows.Forms.CheckBox()
        Me.MODOUT = New System.Windows.Forms.CheckBox()
        Me.PHMO = New System.Windows.Forms.CheckBox()
        Me.SPLTFL = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.KMO = New System.Windows.Forms.CheckBox()
        Me.ITO = New System.Windows.Forms.CheckBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ResetGAMOUT = New System.Windows.Forms.Button()
        Me.GamoutBox = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.LAYGAM = New System.Windows.Forms.TextBox()
        Me.GAMALL = New System.Windows.Forms.CheckBox()
        Me.labeltext = New System.Windows.Forms.Label()
        Me.COMPGAM = New System.Windows.Forms.CheckBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.ResetLOOP = New System.Windows.Forms.Button()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.SaveFile = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.WIFETab.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.InstructBox.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.CaseBox.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ModconBox.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.StructBox.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.LayerBox.SuspendLayout()
        Me.MATSP.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.OutputBox.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GamoutBox.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AllowDrop = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LLY4, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.XIN4, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LLY3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LLY1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPX1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPX2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPX3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LVX4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LVX3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LVX2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LVX1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPZ1, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPZ2, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPZ3, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPZ4, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.LVZ3, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LVZ2, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.LVZ1, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LVZ4, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.FVX1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FVX4, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.FVX3, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.FVZ1, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.LLY2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.XIN1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.XIN3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.XIN2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.FVZ2, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.FVZ3, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.FVZ4, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.ZIN1, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.ZIN2, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.ZIN3, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.ZIN4, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.FVX2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LOOPX4, 0, 4)
        Me.TableLayoutPanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(22, 27)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(828, 420)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(333, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 20)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Final value"
        '
        'LLY4
        '
        Me.LLY4.Location = New System.Drawing.Point(663, 171)
        Me.LLY4.Name = "LLY4"
        Me.LLY4.Size = New System.Drawing.Size(100, 26)
        Me.LLY4.TabIndex = 36
        Me.LLY4.Text = "2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 210)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 20)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Looping on/off"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(168, 210)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(124, 20)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Looping variable"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(498, 210)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(93, 20)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Z increment"
        '
        'XIN4
        '
        Me.XIN4.Location = New System.Drawing.Point(498, 171)
        Me.XIN4.Name = "XIN4"
        Me.XIN4.Size = New System.Drawing.Size(100, 26)
        Me.XIN4.TabIndex = 35
        Me.XIN4.Text = "0.1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(333, 210)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(84, 20)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Final value"
        '
        'LLY3
        '
        Me.LLY3.Location = New System.Drawing.Point(663, 129)
        Me.LLY3.Name = "LLY3"
        Me.LLY3.Size = New System.Drawing.Size(100, 26)
        Me.LLY3.TabIndex = 34
        Me.LLY3.Text = "2"
        '
        'LLY1
        '
        Me.LLY1.Location = New System.Drawing.Point(663, 45)
        Me.LLY1.Name = "LLY1"
        Me.LLY1.Size = New System.Drawing.Size(100, 26)
        Me.LLY1.TabIndex = 30
        Me.LLY1.Text = "2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(111, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Looping on/off"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(168, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(124, 20)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Looping variable"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(498, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 20)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "X increment*"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(663, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 20)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Looping layer"
        '
        'LOOPX1
        '
        Me.LOOPX1.AutoSize = True
        Me.LOOPX1.Location = New System.Drawing.Point(3, 45)
        Me.LOOPX1.Name = "LOOPX1"
        Me.LOOPX1.Size = New System.Drawing.Size(91, 24)
        Me.LOOPX1.TabIndex = 5
        Me.LOOPX1.Text = "LOOPX1"
        Me.LOOPX1.UseVisualStyleBackColor = True
        '
        'LOOPX2
        '
        Me.LOOPX2.AutoSize = True
        Me.LOOPX2.Location = New System.Drawing.Point(3, 87)
        Me.LOOPX2.Name = "LOOPX2"
        Me.LOOPX2.Size = New System.Drawing.Size(91, 24)
        Me.LOOPX2.TabIndex = 5
        Me.LOOPX2.Text = "LOOPX2"
        Me.LOOPX2.UseVisualStyleBackColor = True
        '
        'LOOPX3
        '
        Me.LOOPX3.AutoSize = True
        Me.LOOPX3.Location = New System.Drawing.Point(3, 129)
        Me.LOOPX3.Name = "LOOPX3"
        Me.LOOPX3.Size = New System.Drawing.Size(91, 24)
        Me.LOOPX3.TabIndex = 5
        Me.LOOPX3.Text = "LOOPX3"
        Me.LOOPX3.UseVisualStyleBackColor = True
        '
        'LVX4
        '
        Me.LVX4.FormattingEnabled = True
        Me.LVX4.Items.AddRange(New Object() {"Thickness", "NREAL", "NLOSS"})
        Me.LVX4.Location = New System.Drawing.Point(168, 171)
        Me.LVX4.Name = "LVX4"
        Me.LVX4.Size = New System.Drawing.Size(121, 28)
        Me.LVX4.TabIndex = 7
        Me.LVX4.Text = "Thickness"
        '
        'LVX3
        '
        Me.LVX3.FormattingEnabled = True
        Me.LVX3.Items.AddRange(New Object() {"Thickness", "NREAL", "NLOSS"})
        Me.LVX3.Location = New System.Drawing.Point(168, 129)
        Me.LVX3.Name = "LVX3"
        Me.LVX3.Size = New System.Drawing.Size(121, 28)
        Me.LVX3.TabIndex = 10
        Me.LVX3.Text = "Thickness"
        '
        'LVX2
        '
        Me.LVX2.FormattingEnabled = True
        Me.LVX2.Items.AddRange(New Object() {"Thickness", "NREAL", "NLOSS"})
        Me.LVX2.Location = New System.Drawing.Point(168, 87)
        Me.LVX2.Name = "LVX2"
        Me.LVX2.Size = New System.Drawing.Size(121, 28)
        Me.LVX2.TabIndex = 11
        Me.LVX2.Text = "Thickness"
        '
        'LVX1
        '
        Me.LVX1.FormattingEnabled = True
        Me.LVX1.Items.AddRange(New Object() {"Thickness", "NREAL", "NLOSS"})
        Me.LVX1.Location = New System.Drawing.Point(168, 45)
        Me.LVX1.Name = "LVX1"
        Me.LVX1.Size = New System.Drawing.Size(121, 28)
        Me.LVX1.TabIndex = 12
        Me.LVX1.Text = "Thickness"
        '
        'LOOPZ1
        '
        Me.LOOPZ1.AutoSize = True
        Me.LOOPZ1.Checked = True
        Me.LOOPZ1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LOOPZ1.Location = New System.Drawing.Point(3, 255)
        Me.LOOPZ1.Name = "LOOPZ1"
        Me.LOOPZ1.Size = New System.Drawing.Size(90, 24)
        Me.LOOPZ1.TabIndex = 14
        Me.LOOPZ1.Text = "LOOPZ1"
        Me.LOOPZ1.UseVisualStyleBackColor = True
        '
        'LOOPZ2
        '
        Me.LOOPZ2.AutoSize = True
        Me.LOOPZ2.Location = New System.Drawing.Point(3, 297)
        Me.LOOPZ2.Name = "LOOPZ2"
        Me.LOOPZ2.Size = New System.Drawing.Size(90, 24)
        Me.LOOPZ2.TabIndex = 15
        Me.LOOPZ2.Text = "LOOPZ2"
        Me.LOOPZ2.UseVisualStyleBackColor = True
        '
        'LOOPZ3
        '
        Me.LOOPZ3.AutoSize = True
        Me.LOOPZ3.Location = New System.Drawing.Point(3, 339)
        Me.LOOPZ3.Name = "LOOPZ3"
        Me.LOOPZ3.Size = New System.Drawing.Size(90, 24)
        Me.LOOPZ3.TabIndex = 13
        Me.LOOPZ3.Text = "LOOPZ3"
        Me.LOOPZ3.UseVisualStyleBackColor = True
        '
        'LOOPZ4
        '
        Me.LOOPZ4.AutoSize = True
        Me.LOOPZ4.Location = New System.Drawing.Point(3, 381)
        Me.LOOPZ4.Name = "LOOPZ4"
        Me.LOOPZ4.Size = New System.Drawing.Size(90, 24)
        Me.LOOPZ4.TabIndex = 16
        Me.LOOPZ4.Text = "LOOPZ4"
        Me.LOOPZ4.UseVisualStyleBackColor = True
        '
        'LVZ3
        '
        Me.LVZ3.FormattingEnabled = True
        Me.LVZ3.Items.AddRange(New Object() {"Wavelength", "Graded width 1", "QW width", "QW index", "XPERC1", "XPERC2", "XPERC3", "XPERC4", "Graded width 2", "Graded width 3", "Graded width 4", "NSLC1", "NSLC2", "BR width", "BR index", "QW numbers", "QZMR", "QZMI", "YPERC1", "YPERC2", "YPERC3", "YPERC4", "PL1", "PL2", "PL3", "PL4", "PL3"})
        Me.LVZ3.Location = New System.Drawing.Point(168, 339)
        Me.LVZ3.Name = "LVZ3"
        Me.LVZ3.Size = New System.Drawing.Size(121, 28)
        Me.LVZ3.TabIndex = 19
        Me.LVZ3.Text = "QZMR"
        '
        'LVZ2
        '
        Me.LVZ2.FormattingEnabled = True
        Me.LVZ2.Items.AddRange(New Object() {"Wavelength", "Graded width 1", "QW width", "QW index", "XPERC1", "XPERC2", "XPERC3", "XPERC4", "Graded width 2", "Graded width 3", "Graded width 4", "NSLC1", "NSLC2", "BR width", "BR index", "QW numbers", "QZMR", "QZMI", "YPERC1", "YPERC2", "YPERC3", "YPERC4", "PL1", "PL2", "PL3", "PL4", "PL3"})
        Me.LVZ2.Location = New System.Drawing.Point(168, 297)
        Me.LVZ2.Name = "LVZ2"
        Me.LVZ2.Size = New System.Drawing.Size(121, 28)
        Me.LVZ2.TabIndex = 20
        Me.LVZ2.Text = "QZMR"
        '
        'LVZ1
        '
        Me.LVZ1.FormattingEnabled = True
        Me.LVZ1.Items.AddRange(New Object() {"Wavelength", "Graded width 1", "QW width", "QW index", "XPERC1", "XPERC2", "XPERC3", "XPERC4", "Graded width 2", "Graded width 3", "Graded width 4", "NSLC1", "NSLC2", "BR width", "BR index", "QW numbers", "QZMR", "QZMI", "YPERC1", "YPERC2", "YPERC3", "YPERC4", "PL1", "PL2", "PL3", "PL4", "PL3"})
        Me.LVZ1.Location = New System.Drawing.Point(168, 255)
        Me.LVZ1.Name = "LVZ1"
        Me.LVZ1.Size = New System.Drawing.Size(121, 28)
        Me.LVZ1.TabIndex = 21
        Me.LVZ1.Text = "QZMR"
        '
        'LVZ4
        '
        Me.LVZ4.FormattingEnabled = True
        Me.LVZ4.Items.AddRange(New Object() {"Wavelength", "Graded width 1", "QW width", "QW index", "XPERC1", "XPERC2", "XPERC3", "XPERC4", "Graded width 2", "Graded width 3", "Graded width 4", "NSLC1", "NSLC2", "BR width", "BR index", "QW numbers", "QZMR", "QZMI", "YPERC1", "YPERC2", "YPERC3", "YPERC4", "PL1", "PL2", "PL3", "PL4", "PL3"})
        Me.LVZ4.Location = New System.Drawing.Point(168, 381)
        Me.LVZ4.Name = "LVZ4"
        Me.LVZ4.Size = New System.Drawing.Size(121, 28)
        Me.LVZ4.TabIndex = 22
        Me.LVZ4.Text = "QZMR"
        '
        'FVX1
        '
        Me.FVX1.Cursor = System.Windows.Forms.Cursors.Default
        Me.FVX1.Location = New System.Drawing.Point(333, 45)
        Me.FVX1.Name = "FVX1"
        Me.FVX1.Size = New System.Drawing.Size(100, 26)
        Me.FVX1.TabIndex = 25
        Me.FVX1.Text = "0"
        '
        'FVX4
        '
        Me.FVX4.Location = New System.Drawing.Point(333, 171)
        Me.FVX4.Name = "FVX4"
        Me.FVX4.Size = New System.Drawing.Size(100, 26)
        Me.FVX4.TabIndex = 27
        Me.FVX4.Text = "0"
        '
        'FVX3
        '
        Me.FVX3.Location = New System.Drawing.Point(333, 129)
        Me.FVX3.Name = "FVX3"
        Me.FVX3.Size = New System.Drawing.Size(100, 26)
        Me.FVX3.TabIndex = 26
        Me.FVX3.Text = "0"
        '
        'FVZ1
        '
        Me.FVZ1.Location = New System.Drawing.Point(333, 255)
        Me.FVZ1.Name = "FVZ1"
        Me.FVZ1.Size = New System.Drawing.Size(100, 26)
        Me.FVZ1.TabIndex = 28
        Me.FVZ1.Text = "10.0"
        '
        'LLY2
        '
        Me.LLY2.Location = New System.Drawing.Point(663, 87)
        Me.LLY2.Name = "LLY2"
        Me.LLY2.Size = New System.Drawing.Size(100, 26)
        Me.LLY2.TabIndex = 29
        Me.LLY2.Text = "2"
        '
        'XIN1
        '
        Me.XIN1.Location = New System.Drawing.Point(498, 45)
        Me.XIN1.Name = "XIN1"
        Me.XIN1.Size = New System.Drawing.Size(100, 26)
        Me.XIN1.TabIndex = 32
        Me.XIN1.Text = "0.1"
        '
        'XIN3
        '
        Me.XIN3.Location = New System.Drawing.Point(498, 129)
        Me.XIN3.Name = "XIN3"
        Me.XIN3.Size = New System.Drawing.Size(100, 26)
        Me.XIN3.TabIndex = 31
        Me.XIN3.Text = "0.1"
        '
        'XIN2
        '
        Me.XIN2.Location = New System.Drawing.Point(498, 87)
        Me.XIN2.Name = "XIN2"
        Me.XIN2.Size = New System.Drawing.Size(100, 26)
        Me.XIN2.TabIndex = 33
        Me.XIN2.Text = "0.1"
        '
        'FVZ2
        '
        Me.FVZ2.Location = New System.Drawing.Point(333, 297)
        Me.FVZ2.Name = "FVZ2"
        Me.FVZ2.Size = New System.Drawing.Size(100, 26)
        Me.FVZ2.TabIndex = 37
        Me.FVZ2.Text = "0"
        '
        'FVZ3
        '
        Me.FVZ3.Location = New System.Drawing.Point(333, 339)
        Me.FVZ3.Name = "FVZ3"
        Me.FVZ3.Size = New System.Drawing.Size(100, 26)
        Me.FVZ3.TabIndex = 38
        Me.FVZ3.Text = "0"
        '
        'FVZ4
        '
        Me.FVZ4.Location = New System.Drawing.Point(333, 381)
        Me.FVZ4.Name = "FVZ4"
        Me.FVZ4.Size = New System.Drawing.Size(100, 26)
        Me.FVZ4.TabIndex = 38
        Me.FVZ4.Text = "0"
        '
        'ZIN1
        '
        Me.ZIN1.Location = New System.Drawing.Point(498, 255)
        Me.ZIN1.Name = "ZIN1"
        Me.ZIN1.Size = New System.Drawing.Size(100, 26)
        Me.ZIN1.TabIndex = 28
        Me.ZIN1.Text = "-0.01"
        '
        'ZIN2
        '
        Me.ZIN2.Location = New System.Drawing.Point(498, 297)
        Me.ZIN2.Name = "ZIN2"
        Me.ZIN2.Size = New System.Drawing.Size(100, 26)
        Me.ZIN2.TabIndex = 28
        Me.ZIN2.Text = "0.01"
        '
        'ZIN3
        '
        Me.ZIN3.Location = New System.Drawing.Point(498, 339)
        Me.ZIN3.Name = "ZIN3"
        Me.ZIN3.Size = New System.Drawing.Size(100, 26)
        Me.ZIN3.TabIndex = 28
        Me.ZIN3.Text = "0.01"
        '
        'ZIN4
        '
        Me.ZIN4.Location = New System.Drawing.Point(498, 381)
        Me.ZIN4.Name = "ZIN4"
        Me.ZIN4.Size = New System.Drawing.Size(100, 26)
        Me.ZIN4.TabIndex = 28
        Me.ZIN4.Text = "0.01"
        '
        'FVX2
        '
        Me.FVX2.Location = New System.Drawing.Point(333, 87)
        Me.FVX2.Name = "FVX2"
        Me.FVX2.Size = New System.Drawing.Size(100, 26)
        Me.FVX2.TabIndex = 36
        Me.FVX2.Text = "0"
        '
        'LOOPX4
        '
        Me.LOOPX4.AutoSize = True
        Me.LOOPX4.Location = New System.Drawing.Point(3, 171)
        Me.LOOPX4.Name = "LOOPX4"
        Me.LOOPX4.Size = New System.Drawing.Size(91, 24)
        Me.LOOPX4.TabIndex = 5
        Me.LOOPX4.Text = "LOOPX4"
        Me.LOOPX4.UseVisualStyleBackColor = True
        '
        'WIFETab
        '
        Me.WIFETab.Controls.Add(Me.TabPage7)
        Me.WIFETab.Controls.Add(Me.TabPage2)
        Me.WIFETab.Controls.Add(Me.TabPage3)
        Me.WIFETab.Controls.Add(Me.TabPage4)
        Me.WIFETab.Controls.Add(Me.TabPage5)
        Me.WIFETab.Controls.Add(Me.TabPage6)
        Me.WIFETab.Controls.Add(Me.TabPage1)
        Me.WIFETab.Controls.Add(Me.TabPage8)
        Me.WIFETab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WIFETab.HotTrack = True
        Me.WIFETab.Location = New System.Drawing.Point(4, 13)
        Me.WIFETab.Margin = New System.Windows.Forms.Padding(4)
        Me.WIFETab.Name = "WIFETab"
        Me.WIFETab.SelectedIndex = 0
        Me.WIFETab.Size = New System.Drawing.Size(890, 650)
        Me.WIFETab.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel14)
        Me.TabPage7.Controls.Add(Me.InstructBox)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(882, 617)
        Me.TabPage7.TabIndex = 8
        Me.TabPage7.Text = "INSTRUCTIONS"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.Label75, 0, 0)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(6, 30)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(857, 152)
        Me.TableLayoutPanel14.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label75.Location = New System.Drawing.Point(3, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(824, 145)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = resources.GetString("Label75.Text")
        '
        'InstructBox
        '
        Me.InstructBox.Controls.Add(Me.TableLayoutPanel13)
        Me.InstructBox.Location = New System.Drawing.Point(0, 205)
        Me.InstructBox.Name = "InstructBox"
        Me.InstructBox.Size = New System.Drawing.Size(878, 406)
        Me.InstructBox.TabIndex = 0
        Me.InstructBox.TabStop = False
        Me.InstructBox.Text = "Instructions"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.Label69, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label70, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label71, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label72, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label73, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label74, 1, 2)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(6, 31)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 3
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(866, 278)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(53, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(638, 20)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "By selecting the tabs at the top of this window, you can navigate between paramet" & _
            "er sets."
        '
        'Label70
        '
        Me.Label70.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(29, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(18, 92)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = "1"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(53, 92)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(804, 40)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "It is suggested that you visit every tab, default values are provided. If you are " & _
            "not sure,  it is recommended to start with default values"
        '
        'Label72
        '
        Me.Label72.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(29, 92)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(18, 92)
        Me.Label72.TabIndex = 3
        Me.Label72.Text = "2"
        '
        'Label73
        '
        Me.Label73.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(29, 184)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(18, 94)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "3"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(53, 184)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(540, 20)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "After completing all parameter sets, click ""Save"" and then close the window."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel15)
        Me.TabPage2.Controls.Add(Me.CaseBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(882, 617)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "CASE"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.ResetCASE, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label76, 0, 0)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(15, 28)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(857, 100)
        Me.TableLayoutPanel15.TabIndex = 8
        '
        'ResetCASE
        '
        Me.ResetCASE.Location = New System.Drawing.Point(688, 3)
        Me.ResetCASE.Name = "ResetCASE"
        Me.ResetCASE.Size = New System.Drawing.Size(166, 60)
        Me.ResetCASE.TabIndex = 6
        Me.ResetCASE.Text = "Reset to default CASE paramters"
        Me.ResetCASE.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label76.Location = New System.Drawing.Point(3, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(678, 100)
        Me.Label76.TabIndex = 7
        Me.Label76.Text = resources.GetString("Label76.Text")
        '
        'CaseBox
        '
        Me.CaseBox.Controls.Add(Me.TableLayoutPanel12)
        Me.CaseBox.Controls.Add(Me.TableLayoutPanel6)
        Me.CaseBox.Location = New System.Drawing.Point(0, 155)
        Me.CaseBox.Name = "CaseBox"
        Me.CaseBox.Size = New System.Drawing.Size(878, 460)
        Me.CaseBox.TabIndex = 5
        Me.CaseBox.TabStop = False
        Me.CaseBox.Text = "CASE Parameter"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 5
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.NFPLT, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.autoqw, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.INITGS, 4, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.PRINTF, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.FFPLT, 2, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(133, 380)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(566, 50)
        Me.TableLayoutPanel12.TabIndex = 5
        Me.TableLayoutPanel12.Visible = False
        '
        'NFPLT
        '
        Me.NFPLT.AutoSize = True
        Me.NFPLT.Checked = True
        Me.NFPLT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NFPLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NFPLT.Location = New System.Drawing.Point(3, 3)
        Me.NFPLT.Name = "NFPLT"
        Me.NFPLT.Size = New System.Drawing.Size(79, 22)
        Me.NFPLT.TabIndex = 3
        Me.NFPLT.Text = "NFPLT"
        Me.NFPLT.UseVisualStyleBackColor = True
        '
        'autoqw
        '
        Me.autoqw.AutoSize = True
        Me.autoqw.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autoqw.Location = New System.Drawing.Point(116, 3)
        Me.autoqw.Name = "autoqw"
        Me.autoqw.Size = New System.Drawing.Size(101, 22)
        Me.autoqw.TabIndex = 4
        Me.autoqw.Text = "AUTOQW"
        Me.autoqw.UseVisualStyleBackColor = True
        '
        'INITGS
        '
        Me.INITGS.AutoSize = True
        Me.INITGS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INITGS.Location = New System.Drawing.Point(455, 3)
        Me.INITGS.Name = "INITGS"
        Me.INITGS.Size = New System.Drawing.Size(81, 22)
        Me.INITGS.TabIndex = 4
        Me.INITGS.Text = "INITGS"
        Me.INITGS.UseVisualStyleBackColor = True
        '
        'PRINTF
        '
        Me.PRINTF.AutoSize = True
        Me.PRINTF.Checked = True
        Me.PRINTF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PRINTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRINTF.Location = New System.Drawing.Point(342, 3)
        Me.PRINTF.Name = "PRINTF"
        Me.PRINTF.Size = New System.Drawing.Size(86, 22)
        Me.PRINTF.TabIndex = 3
        Me.PRINTF.Text = "PRINTF"
        Me.PRINTF.UseVisualStyleBackColor = True
        '
        'FFPLT
        '
        Me.FFPLT.AutoSize = True
        Me.FFPLT.Checked = True
        Me.FFPLT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FFPLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FFPLT.Location = New System.Drawing.Point(229, 3)
        Me.FFPLT.Name = "FFPLT"
        Me.FFPLT.Size = New System.Drawing.Size(77, 22)
        Me.FFPLT.TabIndex = 3
        Me.FFPLT.Text = "FFPLT"
        Me.FFPLT.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 6
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.09615!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.80769!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.txtKase, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.EPS1, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label7, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label2, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label6, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.QZMI, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.EPS2, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label4, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label3, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.QZMR, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.GAMEPS, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label1, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.IMAX, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label44, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label45, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.INFX, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label20, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label33, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label34, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label35, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label36, 2, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label46, 5, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label47, 5, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.IDEN, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label43, 4, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label38, 5, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.IL, 3, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label8, 4, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label37, 5, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.kouf, 3, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label80, 4, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label81, 5, 4)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(15, 23)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 6
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49953!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49953!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49953!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49953!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49953!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.49953!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(832, 326)
        Me.TableLayoutPanel6.TabIndex = 4
        '
        'txtKase
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.txtKase, 3)
        Me.txtKase.Location = New System.Drawing.Point(3, 3)
        Me.txtKase.Name = "txtKase"
        Me.txtKase.Size = New System.Drawing.Size(394, 26)
        Me.txtKase.TabIndex = 0
        Me.txtKase.Text = "Enter your description here"
        '
        'EPS1
        '
        Me.EPS1.Location = New System.Drawing.Point(3, 57)
        Me.EPS1.Name = "EPS1"
        Me.EPS1.Size = New System.Drawing.Size(77, 26)
        Me.EPS1.TabIndex = 0
        Me.EPS1.Text = "1E-9"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(86, 270)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 18)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "QZMI"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(86, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "EPS1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(86, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 18)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "QZMR"
        '
        'QZMI
        '
        Me.QZMI.Location = New System.Drawing.Point(3, 273)
        Me.QZMI.Name = "QZMI"
        Me.QZMI.Size = New System.Drawing.Size(77, 26)
        Me.QZMI.TabIndex = 0
        Me.QZMI.Text = "0.001"
        '
        'EPS2
        '
        Me.EPS2.Location = New System.Drawing.Point(3, 111)
        Me.EPS2.Name = "EPS2"
        Me.EPS2.Size = New System.Drawing.Size(77, 26)
        Me.EPS2.TabIndex = 0
        Me.EPS2.Text = "1E-9"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(86, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "GAMEPS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(86, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 18)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "EPS2"
        '
        'QZMR
        '
        Me.QZMR.Location = New System.Drawing.Point(3, 219)
        Me.QZMR.Name = "QZMR"
        Me.QZMR.Size = New System.Drawing.Size(77, 26)
        Me.QZMR.TabIndex = 0
        Me.QZMR.Text = "12.0"
        '
        'GAMEPS
        '
        Me.GAMEPS.Location = New System.Drawing.Point(3, 165)
        Me.GAMEPS.Name = "GAMEPS"
        Me.GAMEPS.Size = New System.Drawing.Size(77, 26)
        Me.GAMEPS.TabIndex = 0
        Me.GAMEPS.Text = "1E-3"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(418, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Description of the file "
        '
        'IMAX
        '
        Me.IMAX.Location = New System.Drawing.Point(418, 57)
        Me.IMAX.Name = "IMAX"
        Me.IMAX.Size = New System.Drawing.Size(77, 26)
        Me.IMAX.TabIndex = 0
        Me.IMAX.Text = "100"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(501, 54)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(47, 18)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "IMAX"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(501, 108)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(45, 18)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "INFX"
        '
        'INFX
        '
        Me.INFX.Location = New System.Drawing.Point(418, 111)
        Me.INFX.Name = "INFX"
        Me.INFX.Size = New System.Drawing.Size(77, 26)
        Me.INFX.TabIndex = 0
        Me.INFX.Text = "10"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(170, 54)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(226, 20)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "convergence tolerance of QZR"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(170, 108)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(226, 20)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "convergence tolerance of QZR"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(170, 162)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(136, 20)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Gamma tolerance"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(170, 216)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(222, 40)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Initial guess of the real part of square of Neff"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(170, 270)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(230, 40)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Initial guess of the imag part of the square of Neff"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(584, 54)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(239, 40)
        Me.Label46.TabIndex = 11
        Me.Label46.Text = "Maximum number of data points in each layer"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(584, 108)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(211, 40)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "Distance into the side layers (unit: e)"
        '
        'IDEN
        '
        Me.IDEN.Location = New System.Drawing.Point(418, 165)
        Me.IDEN.Name = "IDEN"
        Me.IDEN.Size = New System.Drawing.Size(77, 26)
        Me.IDEN.TabIndex = 0
        Me.IDEN.Text = "80"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(501, 162)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(47, 18)
        Me.Label43.TabIndex = 1
        Me.Label43.Text = "IDEN"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(584, 162)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(221, 40)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Density of points for each 1/E distance"
        '
        'IL
        '
        Me.IL.Location = New System.Drawing.Point(418, 273)
        Me.IL.Name = "IL"
        Me.IL.Size = New System.Drawing.Size(77, 26)
        Me.IL.TabIndex = 0
        Me.IL.Text = "10"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(501, 270)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 18)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "IL"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(584, 270)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 20)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Iteration times"
        '
        'kouf
        '
        Me.kouf.Location = New System.Drawing.Point(418, 219)
        Me.kouf.Name = "kouf"
        Me.kouf.Size = New System.Drawing.Size(77, 26)
        Me.kouf.TabIndex = 13
        Me.kouf.Text = "4"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(501, 216)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(57, 20)
        Me.Label80.TabIndex = 14
        Me.Label80.Text = "KOUF"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(584, 216)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(200, 40)
        Me.Label81.TabIndex = 15
        Me.Label81.Text = "Need to be set at 4 to get transverse vectors in .ot file"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ResetMODCON)
        Me.TabPage3.Controls.Add(Me.ModconBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(882, 617)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "MODCON"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ResetMODCON
        '
        Me.ResetMODCON.Location = New System.Drawing.Point(671, 24)
        Me.ResetMODCON.Name = "ResetMODCON"
        Me.ResetMODCON.Size = New System.Drawing.Size(179, 60)
        Me.ResetMODCON.TabIndex = 5
        Me.ResetMODCON.Text = "Reset to default MODCON parameters"
        Me.ResetMODCON.UseVisualStyleBackColor = True
        '
        'ModconBox
        '
        Me.ModconBox.Controls.Add(Me.TableLayoutPanel7)
        Me.ModconBox.Location = New System.Drawing.Point(0, 149)
        Me.ModconBox.Name = "ModconBox"
        Me.ModconBox.Size = New System.Drawing.Size(878, 460)
        Me.ModconBox.TabIndex = 4
        Me.ModconBox.TabStop = False
        Me.ModconBox.Text = "MODCON Parameter"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.12389!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.63717!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.41593!))
        Me.TableLayoutPanel7.Controls.Add(Me.TEmode, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label10, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.APB2, 0, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.TMmode, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.APB1, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label9, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label5, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label48, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label65, 2, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.Label66, 2, 3)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(165, 75)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 4
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(565, 308)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'TEmode
        '
        Me.TEmode.AutoSize = True
        Me.TEmode.Checked = True
        Me.TEmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEmode.Location = New System.Drawing.Point(3, 3)
        Me.TEmode.Name = "TEmode"
        Me.TEmode.Size = New System.Drawing.Size(94, 22)
        Me.TEmode.TabIndex = 0
        Me.TEmode.TabStop = True
        Me.TEmode.Text = "TE mode"
        Me.TEmode.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(127, 204)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 18)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "APB2"
        '
        'APB2
        '
        Me.APB2.Location = New System.Drawing.Point(3, 207)
        Me.APB2.Name = "APB2"
        Me.APB2.Size = New System.Drawing.Size(100, 26)
        Me.APB2.TabIndex = 1
        Me.APB2.Text = "0.25"
        '
        'TMmode
        '
        Me.TMmode.AutoSize = True
        Me.TMmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TMmode.Location = New System.Drawing.Point(3, 54)
        Me.TMmode.Name = "TMmode"
        Me.TMmode.Size = New System.Drawing.Size(97, 22)
        Me.TMmode.TabIndex = 0
        Me.TMmode.Text = "TM mode"
        Me.TMmode.UseVisualStyleBackColor = True
        '
        'APB1
        '
        Me.APB1.Location = New System.Drawing.Point(3, 105)
        Me.APB1.Name = "APB1"
        Me.APB1.Size = New System.Drawing.Size(100, 26)
        Me.APB1.TabIndex = 1
        Me.APB1.Text = "0.25"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(127, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "APB1"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(127, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "KPOL"
        '
        'Label48
        '
        Me.Label48.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(220, 31)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(91, 20)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Polarization"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(220, 102)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(301, 20)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = "Principle branch specification for wx plane"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(220, 204)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(301, 20)
        Me.Label66.TabIndex = 4
        Me.Label66.Text = "Principle branch specification for wx plane"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ResetSTRUCT)
        Me.TabPage4.Controls.Add(Me.StructBox)
        Me.TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(882, 617)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "STRUCT"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ResetSTRUCT
        '
        Me.ResetSTRUCT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetSTRUCT.Location = New System.Drawing.Point(674, 34)
        Me.ResetSTRUCT.Name = "ResetSTRUCT"
        Me.ResetSTRUCT.Size = New System.Drawing.Size(179, 60)
        Me.ResetSTRUCT.TabIndex = 6
        Me.ResetSTRUCT.Text = "Reset to default STRUCT parameter"
        Me.ResetSTRUCT.UseVisualStyleBackColor = True
        '
        'StructBox
        '
        Me.StructBox.Controls.Add(Me.TableLayoutPanel9)
        Me.StructBox.Controls.Add(Me.TableLayoutPanel8)
        Me.StructBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StructBox.Location = New System.Drawing.Point(0, 156)
        Me.StructBox.Name = "StructBox"
        Me.StructBox.Size = New System.Drawing.Size(878, 460)
        Me.StructBox.TabIndex = 5
        Me.StructBox.TabStop = False
        Me.StructBox.Text = "STRUCT Parameter"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 3
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel9.Controls.Add(Me.WVL, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label11, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label67, 2, 0)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(22, 27)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(412, 43)
        Me.TableLayoutPanel9.TabIndex = 4
        '
        'WVL
        '
        Me.WVL.Location = New System.Drawing.Point(3, 3)
        Me.WVL.Name = "WVL"
        Me.WVL.Size = New System.Drawing.Size(100, 24)
        Me.WVL.TabIndex = 0
        Me.WVL.Text = "0.78"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(140, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 18)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "WVL"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(277, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(120, 18)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Wavelength (um)"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 2
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label15, 0, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.XPERC1, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label14, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.XPERC4, 0, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.Label17, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label13, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.YPERC1, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.XPERC3, 0, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.XPERC2, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.Label19, 1, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.Label16, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.YPERC4, 1, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.Label18, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.YPERC2, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.YPERC3, 1, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.Label39, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label40, 1, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(476, 27)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 9
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.01601!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.997998!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(359, 299)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 18)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "XPERC1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 233)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 18)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "XPERC4"
        '
        'XPERC1
        '
        Me.XPERC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPERC1.Location = New System.Drawing.Point(3, 91)
        Me.XPERC1.Name = "XPERC1"
        Me.XPERC1.Size = New System.Drawing.Size(100, 22)
        Me.XPERC1.TabIndex = 0
        Me.XPERC1.Text = "0.0"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 175)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 18)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "XPERC3"
        '
        'XPERC4
        '
        Me.XPERC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPERC4.Location = New System.Drawing.Point(3, 265)
        Me.XPERC4.Name = "XPERC4"
        Me.XPERC4.Size = New System.Drawing.Size(100, 22)
        Me.XPERC4.TabIndex = 0
        Me.XPERC4.Text = "0.0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(182, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 18)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "YPERC1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 117)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 18)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "XPERC2"
        '
        'YPERC1
        '
        Me.YPERC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YPERC1.Location = New System.Drawing.Point(182, 91)
        Me.YPERC1.Name = "YPERC1"
        Me.YPERC1.Size = New System.Drawing.Size(100, 22)
        Me.YPERC1.TabIndex = 0
        Me.YPERC1.Text = "0.0"
        '
        'XPERC3
        '
        Me.XPERC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPERC3.Location = New System.Drawing.Point(3, 207)
        Me.XPERC3.Name = "XPERC3"
        Me.XPERC3.Size = New System.Drawing.Size(100, 22)
        Me.XPERC3.TabIndex = 0
        Me.XPERC3.Text = "0.0"
        '
        'XPERC2
        '
        Me.XPERC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XPERC2.Location = New System.Drawing.Point(3, 149)
        Me.XPERC2.Name = "XPERC2"
        Me.XPERC2.Size = New System.Drawing.Size(100, 22)
        Me.XPERC2.TabIndex = 0
        Me.XPERC2.Text = "0.0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(182, 233)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 18)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "YPERC4"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(182, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 18)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "YPERC2"
        '
        'YPERC4
        '
        Me.YPERC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YPERC4.Location = New System.Drawing.Point(182, 265)
        Me.YPERC4.Name = "YPERC4"
        Me.YPERC4.Size = New System.Drawing.Size(100, 22)
        Me.YPERC4.TabIndex = 0
        Me.YPERC4.Text = "0.0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(182, 175)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 18)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "YPERC3"
        '
        'YPERC2
        '
        Me.YPERC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YPERC2.Location = New System.Drawing.Point(182, 149)
        Me.YPERC2.Name = "YPERC2"
        Me.YPERC2.Size = New System.Drawing.Size(100, 22)
        Me.YPERC2.TabIndex = 0
        Me.YPERC2.Text = "0.0"
        '
        'YPERC3
        '
        Me.YPERC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YPERC3.Location = New System.Drawing.Point(182, 207)
        Me.YPERC3.Name = "YPERC3"
        Me.YPERC3.Size = New System.Drawing.Size(100, 22)
        Me.YPERC3.TabIndex = 0
        Me.YPERC3.Text = "0.0"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(164, 18)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "X percentage constants"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(182, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(163, 18)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Y percentage constants"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel16)
        Me.TabPage5.Controls.Add(Me.LayerBox)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(882, 617)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "LAYER"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 2
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.ResetLAYER, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label77, 0, 0)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(6, 31)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(869, 100)
        Me.TableLayoutPanel16.TabIndex = 17
        '
        'ResetLAYER
        '
        Me.ResetLAYER.Location = New System.Drawing.Point(698, 3)
        Me.ResetLAYER.Name = "ResetLAYER"
        Me.ResetLAYER.Size = New System.Drawing.Size(168, 60)
        Me.ResetLAYER.TabIndex = 15
        Me.ResetLAYER.Text = "Reset to default LAYER paramter"
        Me.ResetLAYER.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label77.Location = New System.Drawing.Point(3, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(687, 100)
        Me.Label77.TabIndex = 16
        Me.Label77.Text = resources.GetString("Label77.Text")
        '
        'LayerBox
        '
        Me.LayerBox.Controls.Add(Me.MATSP)
        Me.LayerBox.Controls.Add(Me.TableLayoutPanel11)
        Me.LayerBox.Controls.Add(Me.TableLayoutPanel3)
        Me.LayerBox.Controls.Add(Me.TableLayoutPanel10)
        Me.LayerBox.Controls.Add(Me.TableLayoutPanel4)
        Me.LayerBox.Location = New System.Drawing.Point(0, 155)
        Me.LayerBox.Name = "LayerBox"
        Me.LayerBox.Size = New System.Drawing.Size(878, 460)
        Me.LayerBox.TabIndex = 14
        Me.LayerBox.TabStop = False
        Me.LayerBox.Text = "LAYER Parameters"
        '
        'MATSP
        '
        Me.MATSP.ColumnCount = 4
        Me.MATSP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.99813!))
        Me.MATSP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.MATSP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.MATSP.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00063!))
        Me.MATSP.Controls.Add(Me.MatLabel, 2, 0)
        Me.MATSP.Controls.Add(Me.lmatsys, 0, 0)
        Me.MATSP.Location = New System.Drawing.Point(3, 300)
        Me.MATSP.Name = "MATSP"
        Me.MATSP.RowCount = 1
        Me.MATSP.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MATSP.Size = New System.Drawing.Size(785, 50)
        Me.MATSP.TabIndex = 14
        Me.MATSP.Visible = False
        '
        'MatLabel
        '
        Me.MatLabel.AutoSize = True
        Me.MatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatLabel.Location = New System.Drawing.Point(395, 0)
        Me.MatLabel.Name = "MatLabel"
        Me.MatLabel.Size = New System.Drawing.Size(129, 18)
        Me.MatLabel.TabIndex = 9
        Me.MatLabel.Text = "Material System"
        '
        'lmatsys
        '
        Me.MATSP.SetColumnSpan(Me.lmatsys, 2)
        Me.lmatsys.FormattingEnabled = True
        Me.lmatsys.Items.AddRange(New Object() {"Al(x)Ga(1-x)As 1", "Al(x)Ga(1-x)As 2", "In(x)Ga(1-x)As(x)P(1-x)", "Al(x)Ga(y)In(1-x-y)As", "Al(x)Ga(y)P(1-x-y)Sb", "Al(x)Ga(1-x)As(y)Sb(1-y)", "Al(x)In(1-x)As(y)Sb(1-y)", "Ga(x)In(1-x)P(y)Sb(1-y)", "AlAs(x)Sb(1-x)", "Al(x)Ga(1-x)In(0.5)P(0.5)", "In(x)Ga(1-x)As (matched to InP)", "In(x)Ga(1-x)As (matched to GaAs)", "Ga(x)In(1-x)P (matched to GaAs)", "InGaAsP (matched to InP)"})
        Me.lmatsys.Location = New System.Drawing.Point(3, 3)
        Me.lmatsys.Name = "lmatsys"
        Me.lmatsys.Size = New System.Drawing.Size(360, 28)
        Me.lmatsys.TabIndex = 0
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.ttnumly, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label42, 0, 0)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(6, 39)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(402, 41)
        Me.TableLayoutPanel11.TabIndex = 13
        '
        'ttnumly
        '
        Me.ttnumly.Location = New System.Drawing.Point(204, 3)
        Me.ttnumly.Name = "ttnumly"
        Me.ttnumly.Size = New System.Drawing.Size(100, 26)
        Me.ttnumly.TabIndex = 0
        Me.ttnumly.Text = "3"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(3, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(192, 20)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Total number of layers:"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.99813!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel3.Controls.Add(Me.tl, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label31, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UseID, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.UseMATS, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label49, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label50, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 178)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(785, 100)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'tl
        '
        Me.tl.Location = New System.Drawing.Point(199, 43)
        Me.tl.Name = "tl"
        Me.tl.Size = New System.Drawing.Size(100, 26)
        Me.tl.TabIndex = 1
        Me.tl.Text = "infinite"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(395, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 18)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "TL"
        '
        'UseID
        '
        Me.UseID.AutoSize = True
        Me.UseID.Checked = True
        Me.UseID.Location = New System.Drawing.Point(199, 3)
        Me.UseID.Name = "UseID"
        Me.UseID.Size = New System.Drawing.Size(164, 24)
        Me.UseID.TabIndex = 3
        Me.UseID.TabStop = True
        Me.UseID.Text = "Enter indice directly"
        Me.UseID.UseVisualStyleBackColor = True
        '
        'UseMATS
        '
        Me.UseMATS.AutoSize = True
        Me.UseMATS.Location = New System.Drawing.Point(395, 3)
        Me.UseMATS.Name = "UseMATS"
        Me.UseMATS.Size = New System.Drawing.Size(178, 24)
        Me.UseMATS.TabIndex = 2
        Me.UseMATS.Text = "Use material systems"
        Me.UseMATS.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(591, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(116, 20)
        Me.Label49.TabIndex = 9
        Me.Label49.Text = "Thickness (um)"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(3, 40)
        Me.Label50.Name = "Label50"
        Me.TableLayoutPanel3.SetRowSpan(Me.Label50, 2)
        Me.Label50.Size = New System.Drawing.Size(179, 60)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "First and last layer considered semi-infinite by the program"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.86792!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.9434!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.layerno, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.prevlayer, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.nextlayer, 3, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label41, 0, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 109)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(530, 37)
        Me.TableLayoutPanel10.TabIndex = 12
        '
        'layerno
        '
        Me.layerno.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layerno.Location = New System.Drawing.Point(103, 3)
        Me.layerno.Name = "layerno"
        Me.layerno.Size = New System.Drawing.Size(158, 26)
        Me.layerno.TabIndex = 0
        Me.layerno.Text = "1"
        '
        'prevlayer
        '
        Me.prevlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prevlayer.Location = New System.Drawing.Point(267, 3)
        Me.prevlayer.Name = "prevlayer"
        Me.prevlayer.Size = New System.Drawing.Size(105, 30)
        Me.prevlayer.TabIndex = 2
        Me.prevlayer.Text = "<<Prev"
        Me.prevlayer.UseVisualStyleBackColor = True
        '
        'nextlayer
        '
        Me.nextlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nextlayer.Location = New System.Drawing.Point(399, 3)
        Me.nextlayer.Name = "nextlayer"
        Me.nextlayer.Size = New System.Drawing.Size(105, 30)
        Me.nextlayer.TabIndex = 1
        Me.nextlayer.Text = "Next>>"
        Me.nextlayer.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(3, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(85, 20)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "Layer No."
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.99813!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.00062!))
        Me.TableLayoutPanel4.Controls.Add(Me.nloss, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.yperclabel, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.nreal, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.yplabel, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.xperclabel, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.xplabel, 3, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 360)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(785, 100)
        Me.TableLayoutPanel4.TabIndex = 10
        '
        'nloss
        '
        Me.nloss.Location = New System.Drawing.Point(199, 53)
        Me.nloss.Name = "nloss"
        Me.nloss.Size = New System.Drawing.Size(100, 26)
        Me.nloss.TabIndex = 3
        Me.nloss.Text = "0.0"
        '
        'yperclabel
        '
        Me.yperclabel.AutoSize = True
        Me.yperclabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yperclabel.Location = New System.Drawing.Point(395, 50)
        Me.yperclabel.Name = "yperclabel"
        Me.yperclabel.Size = New System.Drawing.Size(64, 18)
        Me.yperclabel.TabIndex = 9
        Me.yperclabel.Text = "NLOSS"
        '
        'nreal
        '
        Me.nreal.Location = New System.Drawing.Point(199, 3)
        Me.nreal.Name = "nreal"
        Me.nreal.Size = New System.Drawing.Size(100, 26)
        Me.nreal.TabIndex = 2
        Me.nreal.Text = "3.5"
        '
        'yplabel
        '
        Me.yplabel.AutoSize = True
        Me.yplabel.Location = New System.Drawing.Point(591, 50)
        Me.yplabel.Name = "yplabel"
        Me.yplabel.Size = New System.Drawing.Size(137, 20)
        Me.yplabel.TabIndex = 12
        Me.yplabel.Text = "Material loss (/um)"
        '
        'xperclabel
        '
        Me.xperclabel.AutoSize = True
        Me.xperclabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xperclabel.Location = New System.Drawing.Point(395, 0)
        Me.xperclabel.Name = "xperclabel"
        Me.xperclabel.Size = New System.Drawing.Size(62, 18)
        Me.xperclabel.TabIndex = 9
        Me.xperclabel.Text = "NREAL"
        '
        'xplabel
        '
        Me.xplabel.AutoSize = True
        Me.xplabel.Location = New System.Drawing.Point(591, 0)
        Me.xplabel.Name = "xplabel"
        Me.xplabel.Size = New System.Drawing.Size(165, 40)
        Me.xplabel.TabIndex = 12
        Me.xplabel.Text = "Real part of refractive index"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel18)
        Me.TabPage6.Controls.Add(Me.OutputBox)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage6.Size = New System.Drawing.Size(882, 617)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "OUTPUT"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 2
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.ResetOUTPUT, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label79, 0, 0)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(3, 34)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(876, 100)
        Me.TableLayoutPanel18.TabIndex = 5
        '
        'ResetOUTPUT
        '
        Me.ResetOUTPUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetOUTPUT.Location = New System.Drawing.Point(703, 3)
        Me.ResetOUTPUT.Name = "ResetOUTPUT"
        Me.ResetOUTPUT.Size = New System.Drawing.Size(170, 60)
        Me.ResetOUTPUT.TabIndex = 2
        Me.ResetOUTPUT.Text = "Reset output parameters to default"
        Me.ResetOUTPUT.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label79.Location = New System.Drawing.Point(3, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(686, 60)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = resources.GetString("Label79.Text")
        '
        'OutputBox
        '
        Me.OutputBox.Controls.Add(Me.TableLayoutPanel2)
        Me.OutputBox.Location = New System.Drawing.Point(0, 161)
        Me.OutputBox.Name = "OutputBox"
        Me.OutputBox.Size = New System.Drawing.Size(878, 460)
        Me.OutputBox.TabIndex = 3
        Me.OutputBox.TabStop = False
        Me.OutputBox.Text = "OUTPUT Parameters"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.FWHPFO, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.GAMMAO, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.WZRO, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.FWHPNO, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.WZIO, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.QZIO, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.QZRO, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LYROUT, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.MODOUT, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.PHMO, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.SPLTFL, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Label51, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label52, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label53, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label54, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label55, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label56, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label57, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label58, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label59, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label60, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.KMO, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ITO, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label61, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label68, 3, 4)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(7, 27)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28531!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28816!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(816, 424)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'FWHPFO
        '
        Me.FWHPFO.AutoSize = True
        Me.FWHPFO.Checked = True
        Me.FWHPFO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FWHPFO.Location = New System.Drawing.Point(3, 303)
        Me.FWHPFO.Name = "FWHPFO"
        Me.FWHPFO.Size = New System.Drawing.Size(91, 24)
        Me.FWHPFO.TabIndex = 2
        Me.FWHPFO.Text = "FWHPFO"
        Me.FWHPFO.UseVisualStyleBackColor = True
        '
        'GAMMAO
        '
        Me.GAMMAO.AutoSize = True
        Me.GAMMAO.Checked = True
        Me.GAMMAO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GAMMAO.Location = New System.Drawing.Point(3, 63)
        Me.GAMMAO.Name = "GAMMAO"
        Me.GAMMAO.Size = New System.Drawing.Size(91, 24)
        Me.GAMMAO.TabIndex = 2
        Me.GAMMAO.Text = "GAMMAO"
        Me.GAMMAO.UseVisualStyleBackColor = True
        '
        'WZRO
        '
        Me.WZRO.AutoSize = True
        Me.WZRO.Checked = True
        Me.WZRO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WZRO.Location = New System.Drawing.Point(3, 123)
        Me.WZRO.Name = "WZRO"
        Me.WZRO.Size = New System.Drawing.Size(77, 24)
        Me.WZRO.TabIndex = 0
        Me.WZRO.Text = "WZRO"
        Me.WZRO.UseVisualStyleBackColor = True
        '
        'FWHPNO
        '
        Me.FWHPNO.AutoSize = True
        Me.FWHPNO.Checked = True
        Me.FWHPNO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FWHPNO.Location = New System.Drawing.Point(3, 243)
        Me.FWHPNO.Name = "FWHPNO"
        Me.FWHPNO.Size = New System.Drawing.Size(91, 24)
        Me.FWHPNO.TabIndex = 0
        Me.FWHPNO.Text = "FWHPNO"
        Me.FWHPNO.UseVisualStyleBackColor = True
        '
        'WZIO
        '
        Me.WZIO.AutoSize = True
        Me.WZIO.Checked = True
        Me.WZIO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WZIO.Location = New System.Drawing.Point(3, 183)
        Me.WZIO.Name = "WZIO"
        Me.WZIO.Size = New System.Drawing.Size(70, 24)
        Me.WZIO.TabIndex = 0
        Me.WZIO.Text = "WZIO"
        Me.WZIO.UseVisualStyleBackColor = True
        '
        'QZIO
        '
        Me.QZIO.AutoSize = True
        Me.QZIO.Checked = True
        Me.QZIO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QZIO.Location = New System.Drawing.Point(410, 183)
        Me.QZIO.Name = "QZIO"
        Me.QZIO.Size = New System.Drawing.Size(67, 24)
        Me.QZIO.TabIndex = 0
        Me.QZIO.Text = "QZIO"
        Me.QZIO.UseVisualStyleBackColor = True
        '
        'QZRO
        '
        Me.QZRO.AutoSize = True
        Me.QZRO.Checked = True
        Me.QZRO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QZRO.Location = New System.Drawing.Point(410, 123)
        Me.QZRO.Name = "QZRO"
        Me.QZRO.Size = New System.Drawing.Size(74, 24)
        Me.QZRO.TabIndex = 0
        Me.QZRO.Text = "QZRO"
        Me.QZRO.UseVisualStyleBackColor = True
        '
        'LYROUT
        '
        Me.LYROUT.AutoSize = True
        Me.LYROUT.Checked = True
        Me.LYROUT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LYROUT.Location = New System.Drawing.Point(410, 3)
        Me.LYROUT.Name = "LYROUT"
        Me.LYROUT.Size = New System.Drawing.Size(91, 24)
        Me.LYROUT.TabIndex = 0
        Me.LYROUT.Text = "LYROUT"
        Me.LYROUT.UseVisualStyleBackColor = True
        '
        'MODOUT
        '
        Me.MODOUT.AutoSize = True
        Me.MODOUT.Checked = True
        Me.MODOUT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MODOUT.Location = New System.Drawing.Point(410, 63)
        Me.MODOUT.Name = "MODOUT"
        Me.MODOUT.Size = New System.Drawing.Size(91, 24)
        Me.MODOUT.TabIndex = 0
        Me.MODOUT.Text = "MODOUT"
        Me.MODOUT.UseVisualStyleBackColor = True
        '
        'PHMO
        '
        Me.PHMO.AutoSize = True
        Me.PHMO.Checked = True
        Me.PHMO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PHMO.Location = New System.Drawing.Point(3, 3)
        Me.PHMO.Name = "PHMO"
        Me.PHMO.Size = New System.Drawing.Size(75, 24)
        Me.PHMO.TabIndex = 1
        Me.PHMO.Text = "PHMO"
        Me.PHMO.UseVisualStyleBackColor = True
        '
        'SPLTFL
        '
        Me.SPLTFL.AutoSize = True
        Me.SPLTFL.Location = New System.Drawing.Point(3, 363)
        Me.SPLTFL.Name = "SPLTFL"
        Me.SPLTFL.Size = New System.Drawing.Size(86, 24)
        Me.SPLTFL.TabIndex = 0
        Me.SPLTFL.Text = "SPLTFL"
        Me.SPLTFL.UseVisualStyleBackColor = True
        Me.SPLTFL.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(100, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(228, 20)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "Output phase integral in .db file"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(100, 60)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(180, 20)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "Ouput Gamma in .db file"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(100, 120)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(238, 20)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "Output real part of Neff in .db file"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(100, 180)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(246, 20)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "Output imag part of Neff in .db file"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(100, 240)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(281, 40)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Output full width at half power for near field in .db file"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(100, 300)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(301, 40)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "Output full width at half power for far field in .db file"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(507, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(250, 20)
        Me.Label57.TabIndex = 7
        Me.Label57.Text = "Produce .ly file in the output file list"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(507, 60)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(257, 20)
        Me.Label58.TabIndex = 8
        Me.Label58.Text = "Produce .ot file in the output fiile list"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(507, 120)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(290, 40)
        Me.Label59.TabIndex = 9
        Me.Label59.Text = "Output real part of the square of Neff in .db file"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(507, 180)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(298, 40)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Output imag part of the square of Neff in .db file"
        '
        'KMO
        '
        Me.KMO.AutoSize = True
        Me.KMO.Checked = True
        Me.KMO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KMO.Location = New System.Drawing.Point(410, 243)
        Me.KMO.Name = "KMO"
        Me.KMO.Size = New System.Drawing.Size(63, 24)
        Me.KMO.TabIndex = 0
        Me.KMO.Text = "KMO"
        Me.KMO.UseVisualStyleBackColor = True
        '
        'ITO
        '
        Me.ITO.AutoSize = True
        Me.ITO.Checked = True
        Me.ITO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ITO.Location = New System.Drawing.Point(410, 303)
        Me.ITO.Name = "ITO"
        Me.ITO.Size = New System.Drawing.Size(54, 24)
        Me.ITO.TabIndex = 0
        Me.ITO.Text = "ITO"
        Me.ITO.UseVisualStyleBackColor = True
        Me.ITO.Visible = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(507, 300)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(227, 20)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = "Output iteration times in .db file"
        Me.Label61.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(507, 240)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(247, 20)
        Me.Label68.TabIndex = 11
        Me.Label68.Text = "Output type of convergence in .db"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ResetGAMOUT)
        Me.TabPage1.Controls.Add(Me.GamoutBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(882, 617)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "GAMOUT"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ResetGAMOUT
        '
        Me.ResetGAMOUT.Location = New System.Drawing.Point(676, 51)
        Me.ResetGAMOUT.Name = "ResetGAMOUT"
        Me.ResetGAMOUT.Size = New System.Drawing.Size(179, 60)
        Me.ResetGAMOUT.TabIndex = 10
        Me.ResetGAMOUT.Text = "Reset to default GAMOUT parameters"
        Me.ResetGAMOUT.UseVisualStyleBackColor = True
        '
        'GamoutBox
        '
        Me.GamoutBox.Controls.Add(Me.TableLayoutPanel5)
        Me.GamoutBox.Location = New System.Drawing.Point(2, 149)
        Me.GamoutBox.Name = "GamoutBox"
        Me.GamoutBox.Size = New System.Drawing.Size(873, 460)
        Me.GamoutBox.TabIndex = 9
        Me.GamoutBox.TabStop = False
        Me.GamoutBox.Text = "GAMOUT Paramter"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.86679!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.20249!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.10835!))
        Me.TableLayoutPanel5.Controls.Add(Me.LAYGAM, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GAMALL, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.labeltext, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.COMPGAM, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label62, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label63, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label64, 2, 2)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(138, 119)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(563, 241)
        Me.TableLayoutPanel5.TabIndex = 9
        '
        'LAYGAM
        '
        Me.LAYGAM.Location = New System.Drawing.Point(3, 3)
        Me.LAYGAM.Name = "LAYGAM"
        Me.LAYGAM.Size = New System.Drawing.Size(133, 26)
        Me.LAYGAM.TabIndex = 5
        Me.LAYGAM.Text = "2"
        '
        'GAMALL
        '
        Me.GAMALL.AutoSize = True
        Me.GAMALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GAMALL.Location = New System.Drawing.Point(142, 163)
        Me.GAMALL.Name = "GAMALL"
        Me.GAMALL.Size = New System.Drawing.Size(92, 22)
        Me.GAMALL.TabIndex = 7
        Me.GAMALL.Text = "GAMALL"
        Me.GAMALL.UseVisualStyleBackColor = True
        '
        'labeltext
        '
        Me.labeltext.AutoSize = True
        Me.labeltext.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labeltext.Location = New System.Drawing.Point(142, 0)
        Me.labeltext.Name = "labeltext"
        Me.labeltext.Size = New System.Drawing.Size(74, 18)
        Me.labeltext.TabIndex = 6
        Me.labeltext.Text = "LAYGAM"
        '
        'COMPGAM
        '
        Me.COMPGAM.AutoSize = True
        Me.COMPGAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMPGAM.Location = New System.Drawing.Point(142, 83)
        Me.COMPGAM.Name = "COMPGAM"
        Me.COMPGAM.Size = New System.Drawing.Size(114, 22)
        Me.COMPGAM.TabIndex = 8
        Me.COMPGAM.Text = "COMPGAM"
        Me.COMPGAM.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(266, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(276, 40)
        Me.Label62.TabIndex = 9
        Me.Label62.Text = "Specify for which layer Gamma will be calculated. Example: 2,3,..."
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(266, 80)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(248, 20)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "Complex gamma calculated on/off"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(266, 160)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(269, 80)
        Me.Label64.TabIndex = 11
        Me.Label64.Text = "If on, Gamma for all layers will be calculated. If off, Gamma will only be calcul" & _
            "ated for those specified in LAYGAM input box"
        '
        'TabPage8
        '
        Me.TabPage8.AllowDrop = True
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.TableLayoutPanel17)
        Me.TabPage8.Controls.Add(Me.GroupBox4)
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage8.Size = New System.Drawing.Size(882, 617)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "LOOPING"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 2
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.ResetLOOP, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label78, 0, 0)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(7, 31)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 1
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(868, 100)
        Me.TableLayoutPanel17.TabIndex = 3
        '
        'ResetLOOP
        '
        Me.ResetLOOP.Location = New System.Drawing.Point(697, 3)
        Me.ResetLOOP.Name = "ResetLOOP"
        Me.ResetLOOP.Size = New System.Drawing.Size(168, 60)
        Me.ResetLOOP.TabIndex = 0
        Me.ResetLOOP.Text = "Reset Looping Paramter to default"
        Me.ResetLOOP.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label78.Location = New System.Drawing.Point(3, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(676, 60)
        Me.Label78.TabIndex = 1
        Me.Label78.Text = resources.GetString("Label78.Text")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 153)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(878, 460)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "LOOPing Parameter"
        '
        'SaveFile
        '
        Me.SaveFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveFile.Location = New System.Drawing.Point(972, 233)
        Me.SaveFile.Margin = New System.Windows.Forms.Padding(4)
        Me.SaveFile.Name = "SaveFile"
        Me.SaveFile.Size = New System.Drawing.Size(135, 59)
        Me.SaveFile.TabIndex = 0
        Me.SaveFile.Text = "Save File"
        Me.SaveFile.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.Location = New System.Drawing.Point(972, 359)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(135, 59)
        Me.Cancel.TabIndex = 1
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(573, 60)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(77, 18)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Final value"
        Me.Label23.Visible = False
        '
        'WIFE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 682)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.SaveFile)
        Me.Controls.Add(Me.WIFETab)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "WIFE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WIFE"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.WIFETab.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.InstructBox.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.CaseBox.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ModconBox.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.StructBox.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.LayerBox.ResumeLayout(False)
        Me.MATSP.ResumeLayout(False)
        Me.MATSP.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.OutputBox.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GamoutBox.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
