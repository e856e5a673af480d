Partial Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TemplateMassCalc1))
        Me.txbSequence = New System.Windows.Forms.TextBox()
        Me.lblSequence = New System.Windows.Forms.Label()
        Me.btnFindMass = New System.Windows.Forms.Button()
        Me.RdbMonoisotopicMass = New System.Windows.Forms.RadioButton()
        Me.RdbAverageMass = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ckbN15 = New System.Windows.Forms.CheckBox()
        Me.ckbAlkCysteine = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkPyroGlutamate = New System.Windows.Forms.CheckBox()
        Me.chbUserDefinedMass = New System.Windows.Forms.CheckBox()
        Me.txbAddMass = New System.Windows.Forms.TextBox()
        Me.lblMass2Add = New System.Windows.Forms.Label()
        Me.lblBaseResidue = New System.Windows.Forms.Label()
        Me.txbUserResidue = New System.Windows.Forms.TextBox()
        Me.txbIons = New System.Windows.Forms.TextBox()
        Me.lblProdIonBox = New System.Windows.Forms.Label()
        Me.chbRandK = New System.Windows.Forms.CheckBox()
        Me.Chb_Acetylation = New System.Windows.Forms.CheckBox()
        Me.lblmz2 = New System.Windows.Forms.Label()
        Me.lblmz3 = New System.Windows.Forms.Label()
        Me.lblmz1 = New System.Windows.Forms.Label()
        Me.txbmz2 = New System.Windows.Forms.TextBox()
        Me.txbmz1 = New System.Windows.Forms.TextBox()
        Me.lblOutputMass = New System.Windows.Forms.Label()
        Me.txbMass = New System.Windows.Forms.TextBox()
        Me.txbmz3 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txbAlert = New System.Windows.Forms.TextBox()
        Me.chkbxNtermEthyl = New System.Windows.Forms.CheckBox()
        Me.rdbC12diethyl = New System.Windows.Forms.RadioButton()
        Me.rdbC13diethyl = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ToolStripMenuResidueCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.NAsparagineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CCysteineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QGlutamineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HHistidineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IIsoleucineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMethionineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PProlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TThreonineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YTyrosineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VValineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.U80SeCysteineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X78SeCysteineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Carboxymethyl80SeCysteineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Carboxymethyl78SeCystToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarboxymethylCysteineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarboxymethylCysteineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarboxymethylCysteineToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PyroglutamateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BUserDefinedResidueMassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPyrrolysineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JPhosphoSerineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhosphoTyrosineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhosphoThreonineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GlycanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RArginineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeMethionineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeMethionineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeMethionineToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionsForUseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Version10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseOfThisProgramMayBeCitedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuResidueFormula = New System.Windows.Forms.ToolStripMenuItem()
        Me.CHONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.R6121400ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.N462200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.D453100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.C351110ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.E573100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Q582200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.G231100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.H671300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.I6111100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.L6111100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.K6121200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.M591110ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.F991100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.P571100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.S352100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.T472100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.W11101200ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Y992100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.V591100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.U351101ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.X351101ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.O1219320000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.J361500001ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkBox_Sulfer = New System.Windows.Forms.CheckBox()
        Me.txb_S_number = New System.Windows.Forms.TextBox()
        Me.chkBox_Glycan_A = New System.Windows.Forms.CheckBox()
        Me.txb_Mannose_A = New System.Windows.Forms.TextBox()
        Me.txb_Galactose_A = New System.Windows.Forms.TextBox()
        Me.txb_Fucose_A = New System.Windows.Forms.TextBox()
        Me.txb_Sialic_A = New System.Windows.Forms.TextBox()
        Me.txb_Nacetyl_A = New System.Windows.Forms.TextBox()
        Me.chkBox_Glycan_B = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txb_Nacetyl_B = New System.Windows.Forms.TextBox()
        Me.txb_Sialic_B = New System.Windows.Forms.TextBox()
        Me.txb_Fucose_B = New System.Windows.Forms.TextBox()
        Me.txb_Galactose_B = New System.Windows.Forms.TextBox()
        Me.txb_Mannose_B = New System.Windows.Forms.TextBox()
        Me.rdb_N_A = New System.Windows.Forms.RadioButton()
        Me.rdb_S_A = New System.Windows.Forms.RadioButton()
        Me.rdb_T_A = New System.Windows.Forms.RadioButton()
        Me.grBox_NST_A = New System.Windows.Forms.GroupBox()
        Me.grBox_NST_B = New System.Windows.Forms.GroupBox()
        Me.rdb_T_B = New System.Windows.Forms.RadioButton()
        Me.rdb_S_B = New System.Windows.Forms.RadioButton()
        Me.rdb_N_B = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txb_Glucose_B = New System.Windows.Forms.TextBox()
        Me.txb_GalN_B = New System.Windows.Forms.TextBox()
        Me.txb_Glucose_A = New System.Windows.Forms.TextBox()
        Me.txb_GalN_A = New System.Windows.Forms.TextBox()
        Me.rdb_PELSALIO_element = New System.Windows.Forms.RadioButton()
        Me.rdb_biological_element = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txb_Neu5Gc_b = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txb_Neu5Gc_a = New System.Windows.Forms.TextBox()
        Me.btnFormula = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.grBox_NST_A.SuspendLayout()
        Me.grBox_NST_B.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txbSequence
        '
        Me.txbSequence.Location = New System.Drawing.Point(52, 45)
        Me.txbSequence.Multiline = True
        Me.txbSequence.Name = "txbSequence"
        Me.txbSequence.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txbSequence.Size = New System.Drawing.Size(245, 130)
        Me.txbSequence.TabIndex = 0
        '
        'lblSequence
        '
        Me.lblSequence.AutoSize = True
        Me.lblSequence.Location = New System.Drawing.Point(49, 29)
        Me.lblSequence.Name = "lblSequence"
        Me.lblSequence.Size = New System.Drawing.Size(56, 13)
        Me.lblSequence.TabIndex = 7
        Me.lblSequence.Text = "Sequence"
        '
        'btnFindMass
        '
        Me.btnFindMass.Location = New System.Drawing.Point(114, 202)
        Me.btnFindMass.Name = "btnFindMass"
        Me.btnFindMass.Size = New System.Drawing.Size(75, 23)
        Me.btnFindMass.TabIndex = 1
        Me.btnFindMass.Text = "--Find Mass--"
        Me.btnFindMass.UseVisualStyleBackColor = True
        '
        'RdbMonoisotopicMass
        '
        Me.RdbMonoisotopicMass.AutoSize = True
        Me.RdbMonoisotopicMass.Location = New System.Drawing.Point(316, 69)
        Me.RdbMonoisotopicMass.Name = "RdbMonoisotopicMass"
        Me.RdbMonoisotopicMass.Size = New System.Drawing.Size(215, 17)
        Me.RdbMonoisotopicMass.TabIndex = 42
        Me.RdbMonoisotopicMass.Text = "Monoisotopic mass of peptide sequence"
        Me.ToolTip1.SetToolTip(Me.RdbMonoisotopicMass, "Returns mass in Daltons of target sequence " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculated using monoisotopic elemental" & _
                " masses.")
        Me.RdbMonoisotopicMass.UseVisualStyleBackColor = True
        '
        'RdbAverageMass
        '
        Me.RdbAverageMass.AutoSize = True
        Me.RdbAverageMass.Location = New System.Drawing.Point(315, 45)
        Me.RdbAverageMass.Name = "RdbAverageMass"
        Me.RdbAverageMass.Size = New System.Drawing.Size(192, 17)
        Me.RdbAverageMass.TabIndex = 41
        Me.RdbAverageMass.Text = "Average mass of peptide sequence"
        Me.ToolTip1.SetToolTip(Me.RdbAverageMass, "Returns mass in Daltons calculated using" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "average elemental masses.")
        Me.RdbAverageMass.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 708)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(995, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(980, 17)
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ckbN15
        '
        Me.ckbN15.AutoSize = True
        Me.ckbN15.Location = New System.Drawing.Point(395, 112)
        Me.ckbN15.Name = "ckbN15"
        Me.ckbN15.Size = New System.Drawing.Size(113, 17)
        Me.ckbN15.TabIndex = 2
        Me.ckbN15.Text = "N-15 isotopic label"
        Me.ckbN15.UseVisualStyleBackColor = True
        '
        'ckbAlkCysteine
        '
        Me.ckbAlkCysteine.AutoSize = True
        Me.ckbAlkCysteine.Location = New System.Drawing.Point(395, 158)
        Me.ckbAlkCysteine.Name = "ckbAlkCysteine"
        Me.ckbAlkCysteine.Size = New System.Drawing.Size(186, 17)
        Me.ckbAlkCysteine.TabIndex = 4
        Me.ckbAlkCysteine.Text = "Carboxyamidomethyl Cys / Se-Cys"
        Me.ckbAlkCysteine.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(392, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Options"
        '
        'chkPyroGlutamate
        '
        Me.chkPyroGlutamate.AutoSize = True
        Me.chkPyroGlutamate.Location = New System.Drawing.Point(395, 182)
        Me.chkPyroGlutamate.Name = "chkPyroGlutamate"
        Me.chkPyroGlutamate.Size = New System.Drawing.Size(145, 17)
        Me.chkPyroGlutamate.TabIndex = 5
        Me.chkPyroGlutamate.Text = "N-terminal pyro-glutamate"
        Me.chkPyroGlutamate.UseVisualStyleBackColor = True
        '
        'chbUserDefinedMass
        '
        Me.chbUserDefinedMass.AutoSize = True
        Me.chbUserDefinedMass.Location = New System.Drawing.Point(395, 232)
        Me.chbUserDefinedMass.Name = "chbUserDefinedMass"
        Me.chbUserDefinedMass.Size = New System.Drawing.Size(168, 17)
        Me.chbUserDefinedMass.TabIndex = 7
        Me.chbUserDefinedMass.Text = "User Defined Mass for B code"
        Me.chbUserDefinedMass.UseVisualStyleBackColor = True
        '
        'txbAddMass
        '
        Me.txbAddMass.Enabled = False
        Me.txbAddMass.Location = New System.Drawing.Point(629, 229)
        Me.txbAddMass.Name = "txbAddMass"
        Me.txbAddMass.Size = New System.Drawing.Size(87, 20)
        Me.txbAddMass.TabIndex = 9
        '
        'lblMass2Add
        '
        Me.lblMass2Add.AutoSize = True
        Me.lblMass2Add.Enabled = False
        Me.lblMass2Add.Location = New System.Drawing.Point(627, 213)
        Me.lblMass2Add.Name = "lblMass2Add"
        Me.lblMass2Add.Size = New System.Drawing.Size(143, 13)
        Me.lblMass2Add.TabIndex = 18
        Me.lblMass2Add.Text = "Mass to add to base  residue"
        '
        'lblBaseResidue
        '
        Me.lblBaseResidue.AutoSize = True
        Me.lblBaseResidue.Enabled = False
        Me.lblBaseResidue.Location = New System.Drawing.Point(552, 213)
        Me.lblBaseResidue.Name = "lblBaseResidue"
        Me.lblBaseResidue.Size = New System.Drawing.Size(73, 13)
        Me.lblBaseResidue.TabIndex = 20
        Me.lblBaseResidue.Text = "Base Residue"
        '
        'txbUserResidue
        '
        Me.txbUserResidue.Enabled = False
        Me.txbUserResidue.Location = New System.Drawing.Point(570, 230)
        Me.txbUserResidue.Name = "txbUserResidue"
        Me.txbUserResidue.Size = New System.Drawing.Size(24, 20)
        Me.txbUserResidue.TabIndex = 8
        '
        'txbIons
        '
        Me.txbIons.BackColor = System.Drawing.SystemColors.Info
        Me.txbIons.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txbIons.Location = New System.Drawing.Point(2, 61)
        Me.txbIons.Multiline = True
        Me.txbIons.Name = "txbIons"
        Me.txbIons.ReadOnly = True
        Me.txbIons.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txbIons.Size = New System.Drawing.Size(971, 286)
        Me.txbIons.TabIndex = 40
        Me.txbIons.TabStop = False
        Me.txbIons.WordWrap = False
        '
        'lblProdIonBox
        '
        Me.lblProdIonBox.AutoSize = True
        Me.lblProdIonBox.Location = New System.Drawing.Point(11, 35)
        Me.lblProdIonBox.Name = "lblProdIonBox"
        Me.lblProdIonBox.Size = New System.Drawing.Size(133, 13)
        Me.lblProdIonBox.TabIndex = 49
        Me.lblProdIonBox.Text = "Monoisotopic Product Ions"
        '
        'chbRandK
        '
        Me.chbRandK.AutoSize = True
        Me.chbRandK.Location = New System.Drawing.Point(395, 135)
        Me.chbRandK.Name = "chbRandK"
        Me.chbRandK.Size = New System.Drawing.Size(202, 17)
        Me.chbRandK.TabIndex = 3
        Me.chbRandK.Text = "[15-N and 13-C]- Arginine and -Lysine"
        Me.chbRandK.UseVisualStyleBackColor = True
        '
        'Chb_Acetylation
        '
        Me.Chb_Acetylation.AutoSize = True
        Me.Chb_Acetylation.Location = New System.Drawing.Point(395, 208)
        Me.Chb_Acetylation.Name = "Chb_Acetylation"
        Me.Chb_Acetylation.Size = New System.Drawing.Size(127, 17)
        Me.Chb_Acetylation.TabIndex = 6
        Me.Chb_Acetylation.Text = "N-terminal acetylation"
        Me.Chb_Acetylation.UseVisualStyleBackColor = True
        '
        'lblmz2
        '
        Me.lblmz2.AutoSize = True
        Me.lblmz2.Location = New System.Drawing.Point(625, 15)
        Me.lblmz2.Name = "lblmz2"
        Me.lblmz2.Size = New System.Drawing.Size(40, 13)
        Me.lblmz2.TabIndex = 25
        Me.lblmz2.Text = "m/z +2"
        '
        'lblmz3
        '
        Me.lblmz3.AutoSize = True
        Me.lblmz3.Location = New System.Drawing.Point(703, 15)
        Me.lblmz3.Name = "lblmz3"
        Me.lblmz3.Size = New System.Drawing.Size(40, 13)
        Me.lblmz3.TabIndex = 26
        Me.lblmz3.Text = "m/z +3"
        '
        'lblmz1
        '
        Me.lblmz1.AutoSize = True
        Me.lblmz1.Location = New System.Drawing.Point(542, 15)
        Me.lblmz1.Name = "lblmz1"
        Me.lblmz1.Size = New System.Drawing.Size(40, 13)
        Me.lblmz1.TabIndex = 24
        Me.lblmz1.Text = "m/z +1"
        '
        'txbmz2
        '
        Me.txbmz2.BackColor = System.Drawing.SystemColors.Info
        Me.txbmz2.Location = New System.Drawing.Point(613, 35)
        Me.txbmz2.Name = "txbmz2"
        Me.txbmz2.Size = New System.Drawing.Size(67, 20)
        Me.txbmz2.TabIndex = 38
        Me.txbmz2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txbmz1
        '
        Me.txbmz1.BackColor = System.Drawing.SystemColors.Info
        Me.txbmz1.Location = New System.Drawing.Point(528, 35)
        Me.txbmz1.Name = "txbmz1"
        Me.txbmz1.Size = New System.Drawing.Size(67, 20)
        Me.txbmz1.TabIndex = 37
        Me.txbmz1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblOutputMass
        '
        Me.lblOutputMass.AutoSize = True
        Me.lblOutputMass.Location = New System.Drawing.Point(433, 15)
        Me.lblOutputMass.Name = "lblOutputMass"
        Me.lblOutputMass.Size = New System.Drawing.Size(77, 13)
        Me.lblOutputMass.TabIndex = 10
        Me.lblOutputMass.Text = "Mass (Daltons)"
        '
        'txbMass
        '
        Me.txbMass.BackColor = System.Drawing.SystemColors.Info
        Me.txbMass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txbMass.Location = New System.Drawing.Point(435, 35)
        Me.txbMass.Name = "txbMass"
        Me.txbMass.ReadOnly = True
        Me.txbMass.Size = New System.Drawing.Size(74, 20)
        Me.txbMass.TabIndex = 36
        Me.txbMass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txbmz3
        '
        Me.txbmz3.BackColor = System.Drawing.SystemColors.Info
        Me.txbmz3.Location = New System.Drawing.Point(695, 35)
        Me.txbmz3.Name = "txbmz3"
        Me.txbmz3.Size = New System.Drawing.Size(67, 20)
        Me.txbmz3.TabIndex = 39
        Me.txbmz3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblmz3)
        Me.GroupBox1.Controls.Add(Me.txbmz3)
        Me.GroupBox1.Controls.Add(Me.lblmz2)
        Me.GroupBox1.Controls.Add(Me.lblmz1)
        Me.GroupBox1.Controls.Add(Me.txbMass)
        Me.GroupBox1.Controls.Add(Me.lblProdIonBox)
        Me.GroupBox1.Controls.Add(Me.txbmz2)
        Me.GroupBox1.Controls.Add(Me.txbIons)
        Me.GroupBox1.Controls.Add(Me.lblOutputMass)
        Me.GroupBox1.Controls.Add(Me.txbmz1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 358)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(979, 347)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Results"
        '
        'txbAlert
        '
        Me.txbAlert.BackColor = System.Drawing.Color.SeaShell
        Me.txbAlert.ForeColor = System.Drawing.Color.Black
        Me.txbAlert.Location = New System.Drawing.Point(774, 135)
        Me.txbAlert.Multiline = True
        Me.txbAlert.Name = "txbAlert"
        Me.txbAlert.ReadOnly = True
        Me.txbAlert.Size = New System.Drawing.Size(218, 266)
        Me.txbAlert.TabIndex = 87
        Me.txbAlert.Text = resources.GetString("txbAlert.Text")
        Me.txbAlert.Visible = False
        '
        'chkbxNtermEthyl
        '
        Me.chkbxNtermEthyl.AutoSize = True
        Me.chkbxNtermEthyl.Location = New System.Drawing.Point(18, 15)
        Me.chkbxNtermEthyl.Name = "chkbxNtermEthyl"
        Me.chkbxNtermEthyl.Size = New System.Drawing.Size(129, 17)
        Me.chkbxNtermEthyl.TabIndex = 45
        Me.chkbxNtermEthyl.TabStop = False
        Me.chkbxNtermEthyl.Text = "N-terminal diethylation"
        Me.chkbxNtermEthyl.UseVisualStyleBackColor = True
        '
        'rdbC12diethyl
        '
        Me.rdbC12diethyl.AutoSize = True
        Me.rdbC12diethyl.Checked = True
        Me.rdbC12diethyl.Enabled = False
        Me.rdbC12diethyl.Location = New System.Drawing.Point(46, 38)
        Me.rdbC12diethyl.Name = "rdbC12diethyl"
        Me.rdbC12diethyl.Size = New System.Drawing.Size(70, 17)
        Me.rdbC12diethyl.TabIndex = 46
        Me.rdbC12diethyl.TabStop = True
        Me.rdbC12diethyl.Text = "C-12 form"
        Me.rdbC12diethyl.UseVisualStyleBackColor = True
        '
        'rdbC13diethyl
        '
        Me.rdbC13diethyl.AutoSize = True
        Me.rdbC13diethyl.Enabled = False
        Me.rdbC13diethyl.Location = New System.Drawing.Point(46, 58)
        Me.rdbC13diethyl.Name = "rdbC13diethyl"
        Me.rdbC13diethyl.Size = New System.Drawing.Size(70, 17)
        Me.rdbC13diethyl.TabIndex = 47
        Me.rdbC13diethyl.Text = "C-13 form"
        Me.rdbC13diethyl.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkbxNtermEthyl)
        Me.GroupBox2.Controls.Add(Me.rdbC13diethyl)
        Me.GroupBox2.Controls.Add(Me.rdbC12diethyl)
        Me.GroupBox2.Location = New System.Drawing.Point(613, 126)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 79)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        '
        'ToolStripMenuResidueCode
        '
        Me.ToolStripMenuResidueCode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NAsparagineToolStripMenuItem, Me.CCysteineToolStripMenuItem, Me.QGlutamineToolStripMenuItem, Me.HHistidineToolStripMenuItem, Me.IIsoleucineToolStripMenuItem, Me.MMethionineToolStripMenuItem, Me.PProlineToolStripMenuItem, Me.TThreonineToolStripMenuItem, Me.YTyrosineToolStripMenuItem, Me.VValineToolStripMenuItem, Me.U80SeCysteineToolStripMenuItem, Me.X78SeCysteineToolStripMenuItem, Me.Carboxymethyl80SeCysteineToolStripMenuItem, Me.Carboxymethyl78SeCystToolStripMenuItem, Me.CarboxymethylCysteineToolStripMenuItem, Me.CarboxymethylCysteineToolStripMenuItem1, Me.CarboxymethylCysteineToolStripMenuItem2, Me.PyroglutamateToolStripMenuItem, Me.BUserDefinedResidueMassToolStripMenuItem, Me.OPyrrolysineToolStripMenuItem, Me.JPhosphoSerineToolStripMenuItem, Me.PhosphoTyrosineToolStripMenuItem, Me.PhosphoThreonineToolStripMenuItem, Me.GlycanToolStripMenuItem, Me.RArginineToolStripMenuItem, Me.SeMethionineToolStripMenuItem, Me.SeMethionineToolStripMenuItem1, Me.SeMethionineToolStripMenuItem2})
        Me.ToolStripMenuResidueCode.Name = "ToolStripMenuResidueCode"
        Me.ToolStripMenuResidueCode.Size = New System.Drawing.Size(94, 20)
        Me.ToolStripMenuResidueCode.Text = "Residue codes"
        '
        'NAsparagineToolStripMenuItem
        '
        Me.NAsparagineToolStripMenuItem.Name = "NAsparagineToolStripMenuItem"
        Me.NAsparagineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.NAsparagineToolStripMenuItem.Text = "N  Asparagine      D  Aspartate"
        '
        'CCysteineToolStripMenuItem
        '
        Me.CCysteineToolStripMenuItem.Name = "CCysteineToolStripMenuItem"
        Me.CCysteineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.CCysteineToolStripMenuItem.Text = "Q  Glutamine       E  Glutamate"
        '
        'QGlutamineToolStripMenuItem
        '
        Me.QGlutamineToolStripMenuItem.Name = "QGlutamineToolStripMenuItem"
        Me.QGlutamineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.QGlutamineToolStripMenuItem.Text = "C  Cysteine          G  Glycine"
        '
        'HHistidineToolStripMenuItem
        '
        Me.HHistidineToolStripMenuItem.Name = "HHistidineToolStripMenuItem"
        Me.HHistidineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.HHistidineToolStripMenuItem.Text = "I  Isoleucine         L  Leucine"
        '
        'IIsoleucineToolStripMenuItem
        '
        Me.IIsoleucineToolStripMenuItem.Name = "IIsoleucineToolStripMenuItem"
        Me.IIsoleucineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.IIsoleucineToolStripMenuItem.Text = "H  Histidine         K  Lysine"
        '
        'MMethionineToolStripMenuItem
        '
        Me.MMethionineToolStripMenuItem.Name = "MMethionineToolStripMenuItem"
        Me.MMethionineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.MMethionineToolStripMenuItem.Text = "M  Methionine    F  Phenylalanine"
        '
        'PProlineToolStripMenuItem
        '
        Me.PProlineToolStripMenuItem.Name = "PProlineToolStripMenuItem"
        Me.PProlineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.PProlineToolStripMenuItem.Text = "P  Proline             S  Serine"
        '
        'TThreonineToolStripMenuItem
        '
        Me.TThreonineToolStripMenuItem.Name = "TThreonineToolStripMenuItem"
        Me.TThreonineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.TThreonineToolStripMenuItem.Text = "T  Threonine       W  Tryptophan"
        '
        'YTyrosineToolStripMenuItem
        '
        Me.YTyrosineToolStripMenuItem.Name = "YTyrosineToolStripMenuItem"
        Me.YTyrosineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.YTyrosineToolStripMenuItem.Text = "Y  Tyrosine          V  Valine"
        '
        'VValineToolStripMenuItem
        '
        Me.VValineToolStripMenuItem.Name = "VValineToolStripMenuItem"
        Me.VValineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.VValineToolStripMenuItem.Text = "R  Arginine         A  Alanine"
        '
        'U80SeCysteineToolStripMenuItem
        '
        Me.U80SeCysteineToolStripMenuItem.Name = "U80SeCysteineToolStripMenuItem"
        Me.U80SeCysteineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.U80SeCysteineToolStripMenuItem.Text = "U  Se-Cysteine"
        '
        'X78SeCysteineToolStripMenuItem
        '
        Me.X78SeCysteineToolStripMenuItem.Name = "X78SeCysteineToolStripMenuItem"
        Me.X78SeCysteineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.X78SeCysteineToolStripMenuItem.Text = "X  78-Se-Cysteine"
        '
        'Carboxymethyl80SeCysteineToolStripMenuItem
        '
        Me.Carboxymethyl80SeCysteineToolStripMenuItem.Name = "Carboxymethyl80SeCysteineToolStripMenuItem"
        Me.Carboxymethyl80SeCysteineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.Carboxymethyl80SeCysteineToolStripMenuItem.Text = "Z  80-Se-Cysteine"
        '
        'Carboxymethyl78SeCystToolStripMenuItem
        '
        Me.Carboxymethyl78SeCystToolStripMenuItem.Name = "Carboxymethyl78SeCystToolStripMenuItem"
        Me.Carboxymethyl78SeCystToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.Carboxymethyl78SeCystToolStripMenuItem.Text = "*  Carboxyamidomethyl-Se-Cysteine"
        '
        'CarboxymethylCysteineToolStripMenuItem
        '
        Me.CarboxymethylCysteineToolStripMenuItem.Name = "CarboxymethylCysteineToolStripMenuItem"
        Me.CarboxymethylCysteineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.CarboxymethylCysteineToolStripMenuItem.Text = "#  Carboxyamidomethyl-78-Se-Cysteine"
        '
        'CarboxymethylCysteineToolStripMenuItem1
        '
        Me.CarboxymethylCysteineToolStripMenuItem1.Name = "CarboxymethylCysteineToolStripMenuItem1"
        Me.CarboxymethylCysteineToolStripMenuItem1.Size = New System.Drawing.Size(289, 22)
        Me.CarboxymethylCysteineToolStripMenuItem1.Text = "@  Carboxyamidomethyl-80-Se-Cysteine"
        '
        'CarboxymethylCysteineToolStripMenuItem2
        '
        Me.CarboxymethylCysteineToolStripMenuItem2.Name = "CarboxymethylCysteineToolStripMenuItem2"
        Me.CarboxymethylCysteineToolStripMenuItem2.Size = New System.Drawing.Size(289, 22)
        Me.CarboxymethylCysteineToolStripMenuItem2.Text = "$  Carboxyamidomethyl-Cysteine"
        '
        'PyroglutamateToolStripMenuItem
        '
        Me.PyroglutamateToolStripMenuItem.Name = "PyroglutamateToolStripMenuItem"
        Me.PyroglutamateToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.PyroglutamateToolStripMenuItem.Text = "^  Pyroglutamate"
        '
        'BUserDefinedResidueMassToolStripMenuItem
        '
        Me.BUserDefinedResidueMassToolStripMenuItem.Name = "BUserDefinedResidueMassToolStripMenuItem"
        Me.BUserDefinedResidueMassToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.BUserDefinedResidueMassToolStripMenuItem.Text = "B  User defined Residue Mass"
        '
        'OPyrrolysineToolStripMenuItem
        '
        Me.OPyrrolysineToolStripMenuItem.Name = "OPyrrolysineToolStripMenuItem"
        Me.OPyrrolysineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.OPyrrolysineToolStripMenuItem.Text = "O   Pyrrolysine"
        '
        'JPhosphoSerineToolStripMenuItem
        '
        Me.JPhosphoSerineToolStripMenuItem.Name = "JPhosphoSerineToolStripMenuItem"
        Me.JPhosphoSerineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.JPhosphoSerineToolStripMenuItem.Text = "J   phospho-Serine"
        '
        'PhosphoTyrosineToolStripMenuItem
        '
        Me.PhosphoTyrosineToolStripMenuItem.Name = "PhosphoTyrosineToolStripMenuItem"
        Me.PhosphoTyrosineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.PhosphoTyrosineToolStripMenuItem.Text = "%   phospho-Tyrosine"
        '
        'PhosphoThreonineToolStripMenuItem
        '
        Me.PhosphoThreonineToolStripMenuItem.Name = "PhosphoThreonineToolStripMenuItem"
        Me.PhosphoThreonineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.PhosphoThreonineToolStripMenuItem.Text = "!   phospho-Threonine"
        '
        'GlycanToolStripMenuItem
        '
        Me.GlycanToolStripMenuItem.Name = "GlycanToolStripMenuItem"
        Me.GlycanToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.GlycanToolStripMenuItem.Text = "?  User defined glycan"
        '
        'RArginineToolStripMenuItem
        '
        Me.RArginineToolStripMenuItem.Name = "RArginineToolStripMenuItem"
        Me.RArginineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.RArginineToolStripMenuItem.Text = "~  User defined glycan"
        '
        'SeMethionineToolStripMenuItem
        '
        Me.SeMethionineToolStripMenuItem.Name = "SeMethionineToolStripMenuItem"
        Me.SeMethionineToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.SeMethionineToolStripMenuItem.Text = "+  Se-Methionine"
        '
        'SeMethionineToolStripMenuItem1
        '
        Me.SeMethionineToolStripMenuItem1.Name = "SeMethionineToolStripMenuItem1"
        Me.SeMethionineToolStripMenuItem1.Size = New System.Drawing.Size(289, 22)
        Me.SeMethionineToolStripMenuItem1.Text = "{  78-Se-Methionine"
        '
        'SeMethionineToolStripMenuItem2
        '
        Me.SeMethionineToolStripMenuItem2.Name = "SeMethionineToolStripMenuItem2"
        Me.SeMethionineToolStripMenuItem2.Size = New System.Drawing.Size(289, 22)
        Me.SeMethionineToolStripMenuItem2.Text = "]  80-Se-Methionine"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstructionsForUseToolStripMenuItem, Me.AuthorToolStripMenuItem, Me.Version10ToolStripMenuItem, Me.UseOfThisProgramMayBeCitedToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'InstructionsForUseToolStripMenuItem
        '
        Me.InstructionsForUseToolStripMenuItem.Name = "InstructionsForUseToolStripMenuItem"
        Me.InstructionsForUseToolStripMenuItem.Size = New System.Drawing.Size(611, 22)
        Me.InstructionsForUseToolStripMenuItem.Text = "Instructions for Use"
        '
        'AuthorToolStripMenuItem
        '
        Me.AuthorToolStripMenuItem.Name = "AuthorToolStripMenuItem"
        Me.AuthorToolStripMenuItem.Size = New System.Drawing.Size(611, 22)
        Me.AuthorToolStripMenuItem.Text = "Author"
        '
        'Version10ToolStripMenuItem
        '
        Me.Version10ToolStripMenuItem.Name = "Version10ToolStripMenuItem"
        Me.Version10ToolStripMenuItem.Size = New System.Drawing.Size(611, 22)
        Me.Version10ToolStripMenuItem.Text = "PELSALIO Mass and Fragment Calculator   Version 1.3"
        '
        'UseOfThisProgramMayBeCitedToolStripMenuItem
        '
        Me.UseOfThisProgramMayBeCitedToolStripMenuItem.Name = "UseOfThisProgramMayBeCitedToolStripMenuItem"
        Me.UseOfThisProgramMayBeCitedToolStripMenuItem.Size = New System.Drawing.Size(611, 22)
        Me.UseOfThisProgramMayBeCitedToolStripMenuItem.Text = "Use of this program may be acknowledged by citing Protein Expression and Purificat" & _
            "ion 85(2012)94-99"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuResidueCode, Me.ToolStripMenuResidueFormula, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(995, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuResidueFormula
        '
        Me.ToolStripMenuResidueFormula.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CHONToolStripMenuItem, Me.AToolStripMenuItem, Me.R6121400ToolStripMenuItem, Me.N462200ToolStripMenuItem, Me.D453100ToolStripMenuItem, Me.C351110ToolStripMenuItem, Me.E573100ToolStripMenuItem, Me.Q582200ToolStripMenuItem, Me.G231100ToolStripMenuItem, Me.H671300ToolStripMenuItem, Me.I6111100ToolStripMenuItem, Me.L6111100ToolStripMenuItem, Me.K6121200ToolStripMenuItem, Me.M591110ToolStripMenuItem, Me.F991100ToolStripMenuItem, Me.P571100ToolStripMenuItem, Me.S352100ToolStripMenuItem, Me.T472100ToolStripMenuItem, Me.W11101200ToolStripMenuItem, Me.Y992100ToolStripMenuItem, Me.V591100ToolStripMenuItem, Me.U351101ToolStripMenuItem, Me.X351101ToolStripMenuItem, Me.ToolStripMenuItem4, Me.ToolStripMenuItem3, Me.ToolStripTextBox2, Me.O1219320000ToolStripMenuItem, Me.J361500001ToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem9, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.ToolStripMenuResidueFormula.Name = "ToolStripMenuResidueFormula"
        Me.ToolStripMenuResidueFormula.ShowShortcutKeys = False
        Me.ToolStripMenuResidueFormula.Size = New System.Drawing.Size(112, 20)
        Me.ToolStripMenuResidueFormula.Text = "Residue Formulas"
        '
        'CHONToolStripMenuItem
        '
        Me.CHONToolStripMenuItem.Name = "CHONToolStripMenuItem"
        Me.CHONToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.CHONToolStripMenuItem.Text = "---  C,H,N,O,S,Se,78Se,80Se,P"
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AToolStripMenuItem.Text = "A  3,5,1,1,0,0,0,0,0"
        '
        'R6121400ToolStripMenuItem
        '
        Me.R6121400ToolStripMenuItem.Name = "R6121400ToolStripMenuItem"
        Me.R6121400ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.R6121400ToolStripMenuItem.Text = "R  6,12,4,1,0,0,0,0,0"
        '
        'N462200ToolStripMenuItem
        '
        Me.N462200ToolStripMenuItem.Name = "N462200ToolStripMenuItem"
        Me.N462200ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.N462200ToolStripMenuItem.Text = "N  4,6,2,2,0,0,0,0,0"
        '
        'D453100ToolStripMenuItem
        '
        Me.D453100ToolStripMenuItem.Name = "D453100ToolStripMenuItem"
        Me.D453100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.D453100ToolStripMenuItem.Text = "D  4,5,1,3,0,0,0,0,0"
        '
        'C351110ToolStripMenuItem
        '
        Me.C351110ToolStripMenuItem.Name = "C351110ToolStripMenuItem"
        Me.C351110ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.C351110ToolStripMenuItem.Text = "C  3,5,1,1,1,0,0,0,0    $  5,8,2,2,1,0,0,0,0"
        '
        'E573100ToolStripMenuItem
        '
        Me.E573100ToolStripMenuItem.Name = "E573100ToolStripMenuItem"
        Me.E573100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.E573100ToolStripMenuItem.Text = "E  5,7,1,3,0,0,0,0,0"
        '
        'Q582200ToolStripMenuItem
        '
        Me.Q582200ToolStripMenuItem.Name = "Q582200ToolStripMenuItem"
        Me.Q582200ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.Q582200ToolStripMenuItem.Text = "Q  5,8,2,2,0,0,0,0,0"
        '
        'G231100ToolStripMenuItem
        '
        Me.G231100ToolStripMenuItem.Name = "G231100ToolStripMenuItem"
        Me.G231100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.G231100ToolStripMenuItem.Text = "G  2,3,1,1,0,0,0,0,0"
        '
        'H671300ToolStripMenuItem
        '
        Me.H671300ToolStripMenuItem.Name = "H671300ToolStripMenuItem"
        Me.H671300ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.H671300ToolStripMenuItem.Text = "H  6,7,3,1,0,0,0,0,0"
        '
        'I6111100ToolStripMenuItem
        '
        Me.I6111100ToolStripMenuItem.Name = "I6111100ToolStripMenuItem"
        Me.I6111100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.I6111100ToolStripMenuItem.Text = "I  6,11,1,1,0,0,0,0,0"
        '
        'L6111100ToolStripMenuItem
        '
        Me.L6111100ToolStripMenuItem.Name = "L6111100ToolStripMenuItem"
        Me.L6111100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.L6111100ToolStripMenuItem.Text = "L  6,11,1,1,0,0,0,0,0"
        '
        'K6121200ToolStripMenuItem
        '
        Me.K6121200ToolStripMenuItem.Name = "K6121200ToolStripMenuItem"
        Me.K6121200ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.K6121200ToolStripMenuItem.Text = "K  6,12,2,1,0,0,0,0,0"
        '
        'M591110ToolStripMenuItem
        '
        Me.M591110ToolStripMenuItem.Name = "M591110ToolStripMenuItem"
        Me.M591110ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.M591110ToolStripMenuItem.Text = "M  5,9,1,1,1,0,0,0,0"
        '
        'F991100ToolStripMenuItem
        '
        Me.F991100ToolStripMenuItem.Name = "F991100ToolStripMenuItem"
        Me.F991100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.F991100ToolStripMenuItem.Text = "F  9,9,1,1,0,0,0,0,0"
        '
        'P571100ToolStripMenuItem
        '
        Me.P571100ToolStripMenuItem.Name = "P571100ToolStripMenuItem"
        Me.P571100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.P571100ToolStripMenuItem.Text = "P  5,7,1,1,0,0,0,0,0"
        '
        'S352100ToolStripMenuItem
        '
        Me.S352100ToolStripMenuItem.Name = "S352100ToolStripMenuItem"
        Me.S352100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.S352100ToolStripMenuItem.Text = "S  3,5,1,2,0,0,0,0,0"
        '
        'T472100ToolStripMenuItem
        '
        Me.T472100ToolStripMenuItem.Name = "T472100ToolStripMenuItem"
        Me.T472100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.T472100ToolStripMenuItem.Text = "T  4,7,1,2,0,0,0,0,0"
        '
        'W11101200ToolStripMenuItem
        '
        Me.W11101200ToolStripMenuItem.Name = "W11101200ToolStripMenuItem"
        Me.W11101200ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.W11101200ToolStripMenuItem.Text = "W  11,10,2,1,0,0,0,0,0"
        '
        'Y992100ToolStripMenuItem
        '
        Me.Y992100ToolStripMenuItem.Name = "Y992100ToolStripMenuItem"
        Me.Y992100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.Y992100ToolStripMenuItem.Text = "Y  9,9,1,2,0,0,0,0,0"
        '
        'V591100ToolStripMenuItem
        '
        Me.V591100ToolStripMenuItem.Name = "V591100ToolStripMenuItem"
        Me.V591100ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.V591100ToolStripMenuItem.Text = "V  5,9,1,1,0,0,0,0,0"
        '
        'U351101ToolStripMenuItem
        '
        Me.U351101ToolStripMenuItem.Name = "U351101ToolStripMenuItem"
        Me.U351101ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.U351101ToolStripMenuItem.Text = "U  3,5,1,1,0,1,0,0,0     *   5,8,2,2,0,1,0,0,0"
        '
        'X351101ToolStripMenuItem
        '
        Me.X351101ToolStripMenuItem.Name = "X351101ToolStripMenuItem"
        Me.X351101ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.X351101ToolStripMenuItem.Text = "X  3,5,1,1,0,0,1,0,0     #   5,8,2,2,0,0,1,0,0"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripMenuItem4.Text = "Z  3,5,1,1,0,0,0,1,0     @  5,8,2,2,0,0,0,1,0"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripMenuItem3.Text = "%   9,10,1,5,0,0,0,0,1"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripTextBox2.Text = "^   5,6,1,2,0,0,0,0,0"
        '
        'O1219320000ToolStripMenuItem
        '
        Me.O1219320000ToolStripMenuItem.Name = "O1219320000ToolStripMenuItem"
        Me.O1219320000ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.O1219320000ToolStripMenuItem.Text = "O   12,19,3,2,0,0,0,0,0"
        '
        'J361500001ToolStripMenuItem
        '
        Me.J361500001ToolStripMenuItem.Name = "J361500001ToolStripMenuItem"
        Me.J361500001ToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.J361500001ToolStripMenuItem.Text = "J   3,6,1,5,0,0,0,0,1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripMenuItem2.Text = "!   4,8,1,5,0,0,0,0,1"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripMenuItem9.Text = "+  5,9,1,1,0,1,0,0,0"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripMenuItem5.Text = "{   5,9,1,1,0,0,1,0,0"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(275, 22)
        Me.ToolStripMenuItem6.Text = "]   5,9,1,1,0,0,0,1,0"
        '
        'chkBox_Sulfer
        '
        Me.chkBox_Sulfer.AutoSize = True
        Me.chkBox_Sulfer.Location = New System.Drawing.Point(395, 255)
        Me.chkBox_Sulfer.Name = "chkBox_Sulfer"
        Me.chkBox_Sulfer.Size = New System.Drawing.Size(169, 17)
        Me.chkBox_Sulfer.TabIndex = 10
        Me.chkBox_Sulfer.Text = "Number of S in disulfide bonds"
        Me.chkBox_Sulfer.UseVisualStyleBackColor = True
        '
        'txb_S_number
        '
        Me.txb_S_number.Enabled = False
        Me.txb_S_number.Location = New System.Drawing.Point(570, 255)
        Me.txb_S_number.Name = "txb_S_number"
        Me.txb_S_number.Size = New System.Drawing.Size(24, 20)
        Me.txb_S_number.TabIndex = 11
        '
        'chkBox_Glycan_A
        '
        Me.chkBox_Glycan_A.AutoSize = True
        Me.chkBox_Glycan_A.Location = New System.Drawing.Point(96, 287)
        Me.chkBox_Glycan_A.Name = "chkBox_Glycan_A"
        Me.chkBox_Glycan_A.Size = New System.Drawing.Size(176, 17)
        Me.chkBox_Glycan_A.TabIndex = 12
        Me.chkBox_Glycan_A.Text = """?"" code for Glycan structure 1:"
        Me.chkBox_Glycan_A.UseVisualStyleBackColor = True
        '
        'txb_Mannose_A
        '
        Me.txb_Mannose_A.Enabled = False
        Me.txb_Mannose_A.Location = New System.Drawing.Point(419, 284)
        Me.txb_Mannose_A.Name = "txb_Mannose_A"
        Me.txb_Mannose_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_Mannose_A.TabIndex = 16
        '
        'txb_Galactose_A
        '
        Me.txb_Galactose_A.Enabled = False
        Me.txb_Galactose_A.Location = New System.Drawing.Point(559, 284)
        Me.txb_Galactose_A.Name = "txb_Galactose_A"
        Me.txb_Galactose_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_Galactose_A.TabIndex = 19
        '
        'txb_Fucose_A
        '
        Me.txb_Fucose_A.Enabled = False
        Me.txb_Fucose_A.Location = New System.Drawing.Point(466, 284)
        Me.txb_Fucose_A.Name = "txb_Fucose_A"
        Me.txb_Fucose_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_Fucose_A.TabIndex = 17
        '
        'txb_Sialic_A
        '
        Me.txb_Sialic_A.Enabled = False
        Me.txb_Sialic_A.Location = New System.Drawing.Point(615, 286)
        Me.txb_Sialic_A.Name = "txb_Sialic_A"
        Me.txb_Sialic_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_Sialic_A.TabIndex = 20
        '
        'txb_Nacetyl_A
        '
        Me.txb_Nacetyl_A.Enabled = False
        Me.txb_Nacetyl_A.Location = New System.Drawing.Point(508, 284)
        Me.txb_Nacetyl_A.Name = "txb_Nacetyl_A"
        Me.txb_Nacetyl_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_Nacetyl_A.TabIndex = 18
        '
        'chkBox_Glycan_B
        '
        Me.chkBox_Glycan_B.AutoSize = True
        Me.chkBox_Glycan_B.Location = New System.Drawing.Point(96, 329)
        Me.chkBox_Glycan_B.Name = "chkBox_Glycan_B"
        Me.chkBox_Glycan_B.Size = New System.Drawing.Size(177, 17)
        Me.chkBox_Glycan_B.TabIndex = 24
        Me.chkBox_Glycan_B.Text = """~"" code for Glycan structure 2:"
        Me.chkBox_Glycan_B.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(605, 312)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Neu5Ac"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(458, 310)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "Fucose"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(549, 311)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Galactose"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(409, 310)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "Mannose"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(501, 311)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 13)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "GlcNAc"
        '
        'txb_Nacetyl_B
        '
        Me.txb_Nacetyl_B.Enabled = False
        Me.txb_Nacetyl_B.Location = New System.Drawing.Point(509, 330)
        Me.txb_Nacetyl_B.Name = "txb_Nacetyl_B"
        Me.txb_Nacetyl_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_Nacetyl_B.TabIndex = 30
        '
        'txb_Sialic_B
        '
        Me.txb_Sialic_B.Enabled = False
        Me.txb_Sialic_B.Location = New System.Drawing.Point(615, 332)
        Me.txb_Sialic_B.Name = "txb_Sialic_B"
        Me.txb_Sialic_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_Sialic_B.TabIndex = 32
        '
        'txb_Fucose_B
        '
        Me.txb_Fucose_B.Enabled = False
        Me.txb_Fucose_B.Location = New System.Drawing.Point(466, 330)
        Me.txb_Fucose_B.Name = "txb_Fucose_B"
        Me.txb_Fucose_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_Fucose_B.TabIndex = 29
        '
        'txb_Galactose_B
        '
        Me.txb_Galactose_B.Enabled = False
        Me.txb_Galactose_B.Location = New System.Drawing.Point(560, 330)
        Me.txb_Galactose_B.Name = "txb_Galactose_B"
        Me.txb_Galactose_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_Galactose_B.TabIndex = 31
        '
        'txb_Mannose_B
        '
        Me.txb_Mannose_B.Enabled = False
        Me.txb_Mannose_B.Location = New System.Drawing.Point(419, 330)
        Me.txb_Mannose_B.Name = "txb_Mannose_B"
        Me.txb_Mannose_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_Mannose_B.TabIndex = 28
        '
        'rdb_N_A
        '
        Me.rdb_N_A.AutoSize = True
        Me.rdb_N_A.Location = New System.Drawing.Point(13, 15)
        Me.rdb_N_A.Name = "rdb_N_A"
        Me.rdb_N_A.Size = New System.Drawing.Size(33, 17)
        Me.rdb_N_A.TabIndex = 13
        Me.rdb_N_A.TabStop = True
        Me.rdb_N_A.Text = "N"
        Me.rdb_N_A.UseVisualStyleBackColor = True
        '
        'rdb_S_A
        '
        Me.rdb_S_A.AutoSize = True
        Me.rdb_S_A.Location = New System.Drawing.Point(52, 15)
        Me.rdb_S_A.Name = "rdb_S_A"
        Me.rdb_S_A.Size = New System.Drawing.Size(32, 17)
        Me.rdb_S_A.TabIndex = 14
        Me.rdb_S_A.TabStop = True
        Me.rdb_S_A.Text = "S"
        Me.rdb_S_A.UseVisualStyleBackColor = True
        '
        'rdb_T_A
        '
        Me.rdb_T_A.AutoSize = True
        Me.rdb_T_A.Location = New System.Drawing.Point(90, 16)
        Me.rdb_T_A.Name = "rdb_T_A"
        Me.rdb_T_A.Size = New System.Drawing.Size(32, 17)
        Me.rdb_T_A.TabIndex = 15
        Me.rdb_T_A.TabStop = True
        Me.rdb_T_A.Text = "T"
        Me.rdb_T_A.UseVisualStyleBackColor = True
        '
        'grBox_NST_A
        '
        Me.grBox_NST_A.Controls.Add(Me.rdb_T_A)
        Me.grBox_NST_A.Controls.Add(Me.rdb_S_A)
        Me.grBox_NST_A.Controls.Add(Me.rdb_N_A)
        Me.grBox_NST_A.Enabled = False
        Me.grBox_NST_A.Location = New System.Drawing.Point(278, 270)
        Me.grBox_NST_A.Name = "grBox_NST_A"
        Me.grBox_NST_A.Size = New System.Drawing.Size(126, 36)
        Me.grBox_NST_A.TabIndex = 13
        Me.grBox_NST_A.TabStop = False
        '
        'grBox_NST_B
        '
        Me.grBox_NST_B.Controls.Add(Me.rdb_T_B)
        Me.grBox_NST_B.Controls.Add(Me.rdb_S_B)
        Me.grBox_NST_B.Controls.Add(Me.rdb_N_B)
        Me.grBox_NST_B.Enabled = False
        Me.grBox_NST_B.Location = New System.Drawing.Point(277, 313)
        Me.grBox_NST_B.Name = "grBox_NST_B"
        Me.grBox_NST_B.Size = New System.Drawing.Size(126, 36)
        Me.grBox_NST_B.TabIndex = 25
        Me.grBox_NST_B.TabStop = False
        '
        'rdb_T_B
        '
        Me.rdb_T_B.AutoSize = True
        Me.rdb_T_B.Location = New System.Drawing.Point(90, 16)
        Me.rdb_T_B.Name = "rdb_T_B"
        Me.rdb_T_B.Size = New System.Drawing.Size(32, 17)
        Me.rdb_T_B.TabIndex = 27
        Me.rdb_T_B.Text = "T"
        Me.rdb_T_B.UseVisualStyleBackColor = True
        '
        'rdb_S_B
        '
        Me.rdb_S_B.AutoSize = True
        Me.rdb_S_B.Location = New System.Drawing.Point(52, 15)
        Me.rdb_S_B.Name = "rdb_S_B"
        Me.rdb_S_B.Size = New System.Drawing.Size(32, 17)
        Me.rdb_S_B.TabIndex = 26
        Me.rdb_S_B.Text = "S"
        Me.rdb_S_B.UseVisualStyleBackColor = True
        '
        'rdb_N_B
        '
        Me.rdb_N_B.AutoSize = True
        Me.rdb_N_B.Location = New System.Drawing.Point(13, 15)
        Me.rdb_N_B.Name = "rdb_N_B"
        Me.rdb_N_B.Size = New System.Drawing.Size(33, 17)
        Me.rdb_N_B.TabIndex = 25
        Me.rdb_N_B.TabStop = True
        Me.rdb_N_B.Text = "N"
        Me.rdb_N_B.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(733, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 78
        Me.Label8.Text = "Glucose"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(685, 312)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "GalNAc"
        '
        'txb_Glucose_B
        '
        Me.txb_Glucose_B.Enabled = False
        Me.txb_Glucose_B.Location = New System.Drawing.Point(745, 331)
        Me.txb_Glucose_B.Name = "txb_Glucose_B"
        Me.txb_Glucose_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_Glucose_B.TabIndex = 34
        '
        'txb_GalN_B
        '
        Me.txb_GalN_B.Enabled = False
        Me.txb_GalN_B.Location = New System.Drawing.Point(696, 331)
        Me.txb_GalN_B.Name = "txb_GalN_B"
        Me.txb_GalN_B.Size = New System.Drawing.Size(23, 20)
        Me.txb_GalN_B.TabIndex = 33
        '
        'txb_Glucose_A
        '
        Me.txb_Glucose_A.Enabled = False
        Me.txb_Glucose_A.Location = New System.Drawing.Point(745, 285)
        Me.txb_Glucose_A.Name = "txb_Glucose_A"
        Me.txb_Glucose_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_Glucose_A.TabIndex = 22
        '
        'txb_GalN_A
        '
        Me.txb_GalN_A.Enabled = False
        Me.txb_GalN_A.Location = New System.Drawing.Point(697, 285)
        Me.txb_GalN_A.Name = "txb_GalN_A"
        Me.txb_GalN_A.Size = New System.Drawing.Size(23, 20)
        Me.txb_GalN_A.TabIndex = 21
        '
        'rdb_PELSALIO_element
        '
        Me.rdb_PELSALIO_element.AutoSize = True
        Me.rdb_PELSALIO_element.Checked = True
        Me.rdb_PELSALIO_element.Location = New System.Drawing.Point(6, 29)
        Me.rdb_PELSALIO_element.Name = "rdb_PELSALIO_element"
        Me.rdb_PELSALIO_element.Size = New System.Drawing.Size(205, 17)
        Me.rdb_PELSALIO_element.TabIndex = 43
        Me.rdb_PELSALIO_element.TabStop = True
        Me.rdb_PELSALIO_element.Text = "PELSALIO defined elemental average mass"
        Me.rdb_PELSALIO_element.UseVisualStyleBackColor = True
        '
        'rdb_biological_element
        '
        Me.rdb_biological_element.AutoSize = True
        Me.rdb_biological_element.Location = New System.Drawing.Point(7, 48)
        Me.rdb_biological_element.Name = "rdb_biological_element"
        Me.rdb_biological_element.Size = New System.Drawing.Size(217, 17)
        Me.rdb_biological_element.TabIndex = 44
        Me.rdb_biological_element.Text = "Organic source corrected average mass "
        Me.rdb_biological_element.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdb_biological_element)
        Me.GroupBox3.Controls.Add(Me.rdb_PELSALIO_element)
        Me.GroupBox3.Location = New System.Drawing.Point(608, 58)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(242, 71)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Source of elemental mass used in calculation of peptide/protein average mass"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.nistident_cent_vec_11
        Me.PictureBox1.Location = New System.Drawing.Point(856, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(139, 61)
        Me.PictureBox1.TabIndex = 83
        Me.PictureBox1.TabStop = False
        '
        'txb_Neu5Gc_b
        '
        Me.txb_Neu5Gc_b.Enabled = False
        Me.txb_Neu5Gc_b.Location = New System.Drawing.Point(816, 331)
        Me.txb_Neu5Gc_b.Name = "txb_Neu5Gc_b"
        Me.txb_Neu5Gc_b.Size = New System.Drawing.Size(23, 20)
        Me.txb_Neu5Gc_b.TabIndex = 35
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(807, 313)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "Neu5Gc"
        '
        'txb_Neu5Gc_a
        '
        Me.txb_Neu5Gc_a.Enabled = False
        Me.txb_Neu5Gc_a.Location = New System.Drawing.Point(816, 286)
        Me.txb_Neu5Gc_a.Name = "txb_Neu5Gc_a"
        Me.txb_Neu5Gc_a.Size = New System.Drawing.Size(23, 20)
        Me.txb_Neu5Gc_a.TabIndex = 23
        '
        'btnFormula
        '
        Me.btnFormula.Location = New System.Drawing.Point(114, 226)
        Me.btnFormula.Name = "btnFormula"
        Me.btnFormula.Size = New System.Drawing.Size(75, 23)
        Me.btnFormula.TabIndex = 86
        Me.btnFormula.Text = "Formula"
        Me.btnFormula.UseVisualStyleBackColor = True
        '
        'TemplateMassCalc1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(995, 730)
        Me.Controls.Add(Me.txbAlert)
        Me.Controls.Add(Me.btnFormula)
        Me.Controls.Add(Me.txb_Neu5Gc_a)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txb_Neu5Gc_b)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txb_Glucose_B)
        Me.Controls.Add(Me.txb_GalN_B)
        Me.Controls.Add(Me.txb_Glucose_A)
        Me.Controls.Add(Me.txb_GalN_A)
        Me.Controls.Add(Me.grBox_NST_B)
        Me.Controls.Add(Me.grBox_NST_A)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txb_Nacetyl_B)
        Me.Controls.Add(Me.txb_Sialic_B)
        Me.Controls.Add(Me.txb_Fucose_B)
        Me.Controls.Add(Me.txb_Galactose_B)
        Me.Controls.Add(Me.txb_Mannose_B)
        Me.Controls.Add(Me.chkBox_Glycan_B)
        Me.Controls.Add(Me.txb_Nacetyl_A)
        Me.Controls.Add(Me.txb_Sialic_A)
        Me.Controls.Add(Me.txb_Fucose_A)
        Me.Controls.Add(Me.txb_Galactose_A)
        Me.Controls.Add(Me.txb_Mannose_A)
        Me.Controls.Add(Me.chkBox_Glycan_A)
        Me.Controls.Add(Me.txb_S_number)
        Me.Controls.Add(Me.chkBox_Sulfer)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Chb_Acetylation)
        Me.Controls.Add(Me.RdbMonoisotopicMass)
        Me.Controls.Add(Me.RdbAverageMass)
        Me.Controls.Add(Me.chbRandK)
        Me.Controls.Add(Me.lblBaseResidue)
        Me.Controls.Add(Me.txbUserResidue)
        Me.Controls.Add(Me.lblMass2Add)
        Me.Controls.Add(Me.txbAddMass)
        Me.Controls.Add(Me.chbUserDefinedMass)
        Me.Controls.Add(Me.chkPyroGlutamate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ckbAlkCysteine)
        Me.Controls.Add(Me.ckbN15)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.btnFindMass)
        Me.Controls.Add(Me.lblSequence)
        Me.Controls.Add(Me.txbSequence)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TemplateMassCalc1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELSALIO Mass and Fragment Calculator  v1.3"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.grBox_NST_A.ResumeLayout(False)
        Me.grBox_NST_A.PerformLayout()
        Me.grBox_NST_B.ResumeLayout(False)
        Me.grBox_NST_B.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
