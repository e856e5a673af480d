<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents txbSequence As System.Windows.Forms.TextBox
    Friend WithEvents lblSequence As System.Windows.Forms.Label
    Friend WithEvents btnFindMass As System.Windows.Forms.Button
    Friend WithEvents RdbMonoisotopicMass As System.Windows.Forms.RadioButton
    Friend WithEvents RdbAverageMass As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ckbN15 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbAlkCysteine As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkPyroGlutamate As System.Windows.Forms.CheckBox
    Friend WithEvents chbUserDefinedMass As System.Windows.Forms.CheckBox
    Friend WithEvents txbAddMass As System.Windows.Forms.TextBox
    Friend WithEvents lblMass2Add As System.Windows.Forms.Label
    Friend WithEvents lblBaseResidue As System.Windows.Forms.Label
    Friend WithEvents txbUserResidue As System.Windows.Forms.TextBox
    Friend WithEvents txbIons As System.Windows.Forms.TextBox
    Friend WithEvents lblProdIonBox As System.Windows.Forms.Label
    Friend WithEvents chbRandK As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_Acetylation As System.Windows.Forms.CheckBox
    Friend WithEvents lblmz2 As System.Windows.Forms.Label
    Friend WithEvents lblmz3 As System.Windows.Forms.Label
    Friend WithEvents lblmz1 As System.Windows.Forms.Label
    Friend WithEvents txbmz2 As System.Windows.Forms.TextBox
    Friend WithEvents txbmz1 As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputMass As System.Windows.Forms.Label
    Friend WithEvents txbMass As System.Windows.Forms.TextBox
    Friend WithEvents txbmz3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkbxNtermEthyl As System.Windows.Forms.CheckBox
    Friend WithEvents rdbC12diethyl As System.Windows.Forms.RadioButton
    Friend WithEvents rdbC13diethyl As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripMenuResidueCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RArginineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NAsparagineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QGlutamineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HHistidineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IIsoleucineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PProlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TThreonineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YTyrosineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents U80SeCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X78SeCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Carboxymethyl80SeCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Carboxymethyl78SeCystToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarboxymethylCysteineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarboxymethylCysteineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarboxymethylCysteineToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PyroglutamateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BUserDefinedResidueMassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPyrrolysineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JPhosphoSerineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhosphoThreonineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhosphoTyrosineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstructionsForUseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Version10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UseOfThisProgramMayBeCitedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkBox_Sulfer As System.Windows.Forms.CheckBox
    Friend WithEvents txb_S_number As System.Windows.Forms.TextBox
    Friend WithEvents chkBox_Glycan_A As System.Windows.Forms.CheckBox
    Friend WithEvents txb_Mannose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Galactose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Fucose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Sialic_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_Nacetyl_A As System.Windows.Forms.TextBox
    Friend WithEvents GlycanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkBox_Glycan_B As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txb_Nacetyl_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Sialic_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Fucose_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Galactose_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Mannose_B As System.Windows.Forms.TextBox
    Friend WithEvents rdb_N_A As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_S_A As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_T_A As System.Windows.Forms.RadioButton
    Friend WithEvents grBox_NST_A As System.Windows.Forms.GroupBox
    Friend WithEvents grBox_NST_B As System.Windows.Forms.GroupBox
    Friend WithEvents rdb_T_B As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_S_B As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_N_B As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txb_Glucose_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_GalN_B As System.Windows.Forms.TextBox
    Friend WithEvents txb_Glucose_A As System.Windows.Forms.TextBox
    Friend WithEvents txb_GalN_A As System.Windows.Forms.TextBox
    Friend WithEvents rdb_PELSALIO_element As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_biological_element As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txb_Neu5Gc_b As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txb_Neu5Gc_a As System.Windows.Forms.TextBox
    Friend WithEvents btnFormula As System.Windows.Forms.Button
    Friend WithEvents txbAlert As System.Windows.Forms.TextBox
    Friend WithEvents SeMethionineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VValineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeMethionineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeMethionineToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuResidueFormula As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CHONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents R6121400ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents N462200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents D453100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents C351110ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents E573100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Q582200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents G231100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents H671300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents I6111100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L6111100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K6121200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M591110ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F991100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P571100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents S352100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T472100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents W11101200ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Y992100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents V591100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents U351101ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents X351101ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents O1219320000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents J361500001ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem

End Class
