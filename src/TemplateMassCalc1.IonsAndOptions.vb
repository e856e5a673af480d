' Builds the fragment-ion table for a peptide sequence and wires the form's option controls so
' that any input change wipes stale results. GetIons walks every split point of the sequence. It
' asks GetMass for the mass of the N-terminal prefix and the C-terminal suffix, turns them into b,
' c, y and two z-type masses at one to three charges, and formats each row through GetNumber and
' GetSpaces. The option checkboxes and radio buttons are read directly during that walk, so their
' state at call time decides the masses. Nearly every event handler calls ClearOutputText, and
' many return focus to btnFindMass, so results have to be recalculated after each edit.
Option Explicit On
Option Strict On

Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mass of a proton in daltons; every m/z value below is (neutral mass + z times this constant)
    ''' / z.
    ''' </summary>
    Const conProtonMass = 1.007276452191#

    ''' <summary>
    ''' Returns the whole ion table as one string: a header line, then one CRLF-ended row per
    ''' residue position, with tab-separated columns. Row intI pairs the b/c ions built from the
    ''' first intI residues with the y/z ions built from the last n - intI + 1 residues, so the b
    ''' index counts up from 1 while the y index counts down from n. An empty sequence yields only
    ''' the header.
    ''' </summary>
    Private Function GetIons(ByVal txtIonSeq As String) As String

        Dim dblMhb As Double = 0
        Dim dblMh2b As Double = 0
        Dim dblMh3b As Double = 0
        Dim udtBFragment As MassFormula

        Dim dblMhc As Double = 0

        Dim udtYFragment As MassFormula

        Dim dblMhy As Double = 0
        Dim dblMh2y As Double = 0
        Dim dblMh3y As Double = 0
        Dim dblMhzprime As Double = 0
        Dim dblMhczprime As Double = 0
        Dim intI As Integer
        Dim strIonResults As String

        Dim dblElemN As Double = 0
        Dim dblMassH2O As Double = 0

        ' Monoisotopic element masses used for the water, diethyl, acetyl and hydrogen
        ' corrections; they stay monoisotopic whichever mass mode is selected on the form.
        Dim dblMassH As Double = 1.0078250321#
        Dim dblMassC12 As Double = 12#
        Dim dblMassC13 As Double = 13.0033548378#

        Dim dblMassO As Double = 15.9949146221#

        Dim dblDiethyl As Double = 0
        Dim dblAc As Double = 0

        'Ion string elements

        Dim strChar As String
        Dim strInterChar As String
        Dim strIonSeq1 As String = ""
        Dim strIonSeq2 As String = ""
        Dim strInter1 As String = ""
        Dim strInter2 As String = ""

        'Define amino group elements for c series

        If Me.ckbN15.Checked = False Then
            ' Initial nitrogen choice; it is recomputed inside the loop before each use, so this
            ' value matters only if the loop never runs.
            dblElemN = 1 * 14.0030740052#
        Else
            dblElemN = 1 * 15.0001088984#
        End If

        ' 2 x 1.0078250321 + 15.9949146221 = 18.0105646863, the water subtracted from each prefix
        ' mass to get the b ion.
        dblMassH2O = 1 * (dblMassH * 2) + 1 * (dblMassO)

        ' The b-sequence header is padded with GetSpaces(5, n), that is n - 2 spaces, so the
        ' header width tracks the length of the prefixes printed in the rows.
        strIonResults = "b-ion" & vbTab & "  b(1+)   " & vbTab & "  b(2+)   " & vbTab & "  b(3+)   " & vbTab & "  c(1+)   " & _
                             vbTab & "b seq" & GetSpaces(5, Len(txtIonSeq)) & vbTab & "y-ion" & _
                             vbTab & "  y(1+)   " & _
                             vbTab & "  y(2+)   " & vbTab & "  y(3+)   " & vbTab & _
                             "  z-CID " & vbTab & "  z-ETD " & vbTab & "y seq   " & vbCrLf

        ' For the sequence "PEPK" (n = 4), intI = 2 gives prefix "PE", suffix "EPK", strInterChar
        ' "P" (the residue after the prefix) and strInter2 "E" (the first residue of the suffix).
        For intI = 1 To Len(txtIonSeq)

            strChar = Strings.Left(txtIonSeq, intI)
            strInter1 = Strings.Right(txtIonSeq, Len(txtIonSeq) - intI + 1)
            ' On the last pass Left asks for n + 1 characters and returns the whole string, so
            ' strInterChar becomes the final residue instead of failing.
            strInterChar = Strings.Right(Strings.Left(txtIonSeq, intI + 1), 1)
            strInter2 = Strings.Left(Strings.Right(txtIonSeq, Len(txtIonSeq) - intI + 1), 1)

            'calc b ion mass
            udtBFragment = GetMass(strChar)

            ' GetMass receives the prefix alone; removing one water here turns its result into the
            ' b-ion neutral mass, and the c ion below is built from this same reduced value.
            udtBFragment.Mass = udtBFragment.Mass - dblMassH2O 'this is for the b ion calc

            ' Charge z divides (M + z x proton); for M = 1000 the 2+ value is (1000 +
            ' 2.014552904382) / 2 = 501.007276452191.
            dblMhb = (udtBFragment.Mass + conProtonMass) / 1
            dblMh2b = (udtBFragment.Mass + 2 * conProtonMass) / 2
            dblMh3b = (udtBFragment.Mass + 3 * conProtonMass) / 3

            'Add diethyl
            If Me.chkbxNtermEthyl.Checked = True Then
                ' Diethyl correction of four carbons and eight hydrogens: 4 x 12 + 8 x
                ' 1.0078250321 = 56.0626002568 with carbon-12, or 4 x 13.0033548378 + 8.0626002568
                ' with carbon-13. It is subtracted from the y masses only; the b and c masses are
                ' not adjusted for it here.
                If Me.rdbC12diethyl.Checked = True Then
                    dblDiethyl = 4 * dblMassC12 + 8 * dblMassH
                Else
                    dblDiethyl = 4 * dblMassC13 + 8 * dblMassH
                End If
            Else
                dblDiethyl = 0.0#
            End If

            ' Both branches derive the y series from the same suffix; with acetylation checked,
            ' the acetyl mass is subtracted together with any diethyl mass.
            If Me.Chb_Acetylation.Checked = False Then

                ' The y fragment is the suffix starting at residue intI; unlike the b series, no
                ' water is removed from it.
                udtYFragment = GetMass(strInter1)
                udtYFragment.Mass = udtYFragment.Mass - dblDiethyl

                '4 lines of output y
                dblMhy = (udtYFragment.Mass + conProtonMass) / 1
                dblMh2y = (udtYFragment.Mass + 2 * conProtonMass) / 2
                dblMh3y = (udtYFragment.Mass + 3 * conProtonMass) / 3

            Else

                ' Acetyl group C2H2O: 24 + 2.0156500642 + 15.9949146221 = 42.0105646863.
                dblAc = 2 * dblMassC12 + 2 * dblMassH + 1 * dblMassO

                'adjust for amino group on y only series


                udtYFragment = GetMass(strInter1)
                ' With diethyl off, dblDiethyl is 0, so only 42.0105646863 is removed.
                udtYFragment.Mass = udtYFragment.Mass - (dblAc + dblDiethyl)

                '4 lines of output y
                dblMhy = (udtYFragment.Mass + conProtonMass) / 1
                dblMh2y = (udtYFragment.Mass + 2 * conProtonMass) / 2
                dblMh3y = (udtYFragment.Mass + 3 * conProtonMass) / 3

            End If

            'adjust residue group mass for m3 lysine/arginine when checkbox chbRandK is checked. Otherwise, no adjustment to molecular mass
            If (strInterChar = "K" Or strInterChar = "R") And Me.ckbN15.Checked = False Then
                ' The c-ion nitrogen depends on the residue right after the prefix. When that
                ' residue is K or R and the whole-sequence 15N option is off, chbRandK alone picks
                ' 15N. In every other case ckbN15 decides, so with ckbN15 on the nitrogen is
                ' always 15N.
                If Me.chbRandK.Checked = False Then
                    dblElemN = 1 * 14.0030740052#
                Else
                    dblElemN = 1 * 15.0001088984#
                End If
            Else
                If Me.ckbN15.Checked = False Then
                    dblElemN = 1 * 14.0030740052#
                Else
                    dblElemN = 1 * 15.0001088984#
                End If
            End If
            ' 3.0234750963 equals 3 x 1.0078250321, so the c ion is the b mass plus one NH3 with
            ' the chosen nitrogen, plus a proton; with 14N that adds 17.0265491015 before the
            ' proton.
            dblMhc = (udtBFragment.Mass + dblElemN + 3.0234750963# + conProtonMass) / 1

            ' dblElemN is reset to the sequence-wide nitrogen choice so the look-ahead used for
            ' the c ion does not carry into the z calculation.
            If Me.ckbN15.Checked = False Then
                dblElemN = 1 * 14.0030740052#
            Else
                dblElemN = 1 * 15.0001088984#
            End If

            'adjust residue group mass for m3 lysine/arginine when checkbox chbRandK is checked. Otherwise, no adjustment to molecular mass
            If (strInter2 = "K" Or strInter2 = "R") And Me.ckbN15.Checked = False Then
                ' For the z ions the K/R rule is applied to strInter2, the first residue of the
                ' suffix. z-CID is then the y neutral mass minus this nitrogen and two hydrogens,
                ' with no proton (16.0187240694 removed with 14N), and z-ETD is the same value
                ' plus one proton.
                If Me.chbRandK.Checked = False Then
                    dblElemN = 1 * 14.0030740052#
                Else
                    dblElemN = 1 * 15.0001088984#
                End If
            End If

            'mhy -NH3 ion mass
            dblMhzprime = (udtYFragment.Mass - dblElemN - 2 * dblMassH + 0 * conProtonMass) / 1

            'mhy -NH3 ion mass plus one
            dblMhczprime = (udtYFragment.Mass - dblElemN - 2 * dblMassH + conProtonMass * 1) / 1

            ' A leading space is added for one-digit b indices, and at the next check for
            ' one-digit y indices (n - intI + 1 below 10), so the index columns line up with
            ' two-digit ones.
            If intI < 10 Then
                strIonSeq1 = " "
            Else
                strIonSeq1 = ""
            End If

            If Len(txtIonSeq) - intI < 9 Then
                strIonSeq2 = " "
            Else
                strIonSeq2 = ""
            End If

            ' The first row prints dashes in every mass column and shows only its indices, 1 and
            ' n; GetSpaces(0) supplies a three-space filler in place of the sequence column.
            If intI = 1 Then

                strIonResults = strIonResults & strIonSeq1 & intI & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & _
                                GetSpaces(0) & vbTab & strIonSeq2 & Len(txtIonSeq) & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & _
                                "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbCrLf

            ElseIf intI = Len(txtIonSeq) Then

                ' The last row dashes the b and c columns and prints the y ions of the single
                ' final residue; its z columns are dashed when that residue is P.
                strIonResults = strIonResults & strIonSeq1 & intI & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  " & vbTab & "  -----  "
                If strInter2 <> "P" Then
                    strIonResults = strIonResults & vbTab & strChar & GetSpaces(intI, _
                    Len(txtIonSeq)) & vbTab & strIonSeq2 & (Len(txtIonSeq) - intI + 1) & _
                        vbTab & GetNumber(dblMhy) & vbTab & GetNumber(dblMh2y) & vbTab & GetNumber(dblMh3y) & vbTab & _
                        GetNumber(dblMhzprime) & vbTab & GetNumber(dblMhczprime) & vbTab & strInter1 & vbCrLf
                Else
                    strIonResults = strIonResults & vbTab & strChar & GetSpaces(intI, _
                    Len(txtIonSeq)) & vbTab & strIonSeq2 & Len(txtIonSeq) - intI + 1 & _
                        vbTab & GetNumber(dblMhy) & vbTab & GetNumber(dblMh2y) & vbTab & GetNumber(dblMh3y) & vbTab & _
                        "  -----  " & vbTab & "  -----  " & vbTab & _
                        strInter1 & vbCrLf
                End If

            Else

                ' In middle rows the c column is dashed when the residue after the prefix is P,
                ' and the z columns are dashed when the first residue of the suffix is P; the b
                ' and y values are printed in either case.
                If strInterChar <> "P" Then
                    strIonResults = strIonResults & strIonSeq1 & intI & vbTab & GetNumber(dblMhb) & vbTab & _
                    GetNumber(dblMh2b) & vbTab & GetNumber(dblMh3b) & vbTab & GetNumber(dblMhc)

                Else

                    strIonResults = strIonResults & strIonSeq1 & intI & vbTab & GetNumber(dblMhb) & vbTab & _
                    GetNumber(dblMh2b) & vbTab & GetNumber(dblMh3b) & vbTab & "  -----  "

                End If

                If strInter2 <> "P" Then
                    strIonResults = strIonResults & vbTab & strChar & GetSpaces(intI, _
                    Len(txtIonSeq)) & vbTab & strIonSeq2 & (Len(txtIonSeq) - intI + 1) & _
                    vbTab & GetNumber(dblMhy) & vbTab & GetNumber(dblMh2y) & vbTab & GetNumber(dblMh3y) & vbTab & _
                        GetNumber(dblMhzprime) & vbTab & GetNumber(dblMhczprime) & vbTab & _
                        strInter1 & vbCrLf
                Else
                    strIonResults = strIonResults & vbTab & strChar & GetSpaces(intI, _
                    Len(txtIonSeq)) & vbTab & strIonSeq2 & (Len(txtIonSeq) - intI + 1) & _
                    vbTab & GetNumber(dblMhy) & vbTab & GetNumber(dblMh2y) & vbTab & GetNumber(dblMh3y) & vbTab & _
                       "  -----  " & vbTab & "  -----  " & vbTab & strInter1 & vbCrLf
                End If

            End If

        Next

        ' n passes append n rows; a one-residue sequence gets only the all-dash first row.
        GetIons = strIonResults

    End Function

    ''' <summary>
    ''' Blanks the mass, m/z and ion output boxes; the handlers below call it on input changes so
    ''' results computed from earlier inputs are not left on screen.
    ''' </summary>
    Private Sub ClearOutputText()
        txbMass.Text = ""
        txbmz1.Text = ""
        txbmz2.Text = ""
        txbmz3.Text = ""
        txbIons.Text = ""
    End Sub

    ''' <summary>
    ''' Returns intSeqLength + 3 spaces; GetSpaces(0) gives three.
    ''' </summary>
    Private Function GetSpaces(ByVal intSeqLength As Integer) As String

        Dim i As Integer = 0

        GetSpaces = ""
        For i = 1 To intSeqLength + 3
            GetSpaces = GetSpaces & " "
        Next

        Return GetSpaces
    End Function

    ''' <summary>
    ''' Returns intSeqLength - intCount + 3 spaces, so text of intCount characters followed by this
    ''' padding fills intSeqLength + 3 columns; for "PE" in a four-residue sequence that is 5
    ''' spaces. If intCount exceeds intSeqLength + 2, the loop does not run and an empty string
    ''' comes back.
    ''' </summary>
    Private Function GetSpaces(ByVal intCount As Integer, ByVal intSeqLength As Integer) As String

        Dim i As Integer = 0

        GetSpaces = ""
        For i = 1 To (intSeqLength - intCount) + 3
            GetSpaces = GetSpaces & " "
        Next

        Return GetSpaces

    End Function


    ''' <summary>
    ''' Formats a mass to four decimals with left padding by magnitude: two spaces below 100, one
    ''' below 1000, none otherwise, so values up to four integer digits line up. 95.5 becomes "
    ''' 95.5000".
    ''' </summary>
    Private Function GetNumber(ByVal dblMass As Double) As String
        Dim intI As Integer = 0
        Dim strChar As String
        Dim strNumber As String = ""
        Dim strSpaces As String = ""
        Dim strNumberPlusSpaces As String = ""

        GetNumber = ""

        If dblMass < 100 Then
            strSpaces = "  "
        Else
            If dblMass < 1000 Then
                strSpaces = " "
            Else
                strSpaces = ""
            End If
        End If

        strNumber = FormatNumber(dblMass, 4)

        strNumberPlusSpaces = strSpaces
        For intI = 1 To Len(strNumber)

            ' FormatNumber may insert digit-group separators; only digits and periods are copied,
            ' so "1,234.5000" becomes "1234.5000".
            strChar = Strings.Right(Strings.Left(strNumber, intI), 1)
            If IsNumeric(strChar) = True Or strChar = "." Then
                strNumberPlusSpaces = strNumberPlusSpaces & strChar
            End If
        Next

        GetNumber = strNumberPlusSpaces

        Return GetNumber

    End Function


    ''' <summary>
    ''' Shows a fixed author and contact notice in a message box.
    ''' </summary>
    Private Sub AuthorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AuthorToolStripMenuItem.Click

        MessageBox.Show("Written by Jordan Sample, Ph.D." & Chr(13) & "Example Research Agency" & Chr(13) & _
                        "Example Laboratory" & Chr(13) & "Example Division" & Chr(13) & _
                        "Example Group" & Chr(13) & "1 Example Road" & Chr(13) & "Exampleville, XX 00000" & Chr(13) & "July 2014 " & " v1.3")
    End Sub

    ''' <summary>
    ''' Shows the usage text in a message box; the text describes the mass options, residue codes
    ''' and ion types but affects no calculation.
    ''' </summary>
    Private Sub InstructionsForUseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InstructionsForUseToolStripMenuItem.Click

        MessageBox.Show("Paste or type protein/peptide sequence into Sequence box.  Numbers and control characters are ignored." & $"{vbCr}{vbCr}Press  --Find Mass--  and the mass in Daltons will be calculated and displayed {vbCr}" & _
                        "in the Results output box.  m/z ions corresponding to 1+, 2+ and 3+ charge states are also displayed." & $"{vbCr}{vbCr}y, b, c and z product ions are displayed only for the monoisotopic choice.  Also shown are the 2+ and 3+ m/z for the y and b ions." & $"{vbCr}{vbCr}" & _
                        "Two forms of the z product ions are displayed.  z-CID is the structure from" & $"{vbCr}" & _
                        "Johnson, et al (Anal Chem 59(21):2621-2625, 1987) which is relevant " & $"{vbCr}" & _
                        "to higher energy fragmentation associated with CID. z-ETD is the fragmentation" & $"{vbCr}" & _
                        "associated with ETD or ECD as shown in Syka, et al- (PNAS 26:9528-9533, 2004)." & $"{vbCr}{vbCr}" & _
                        "Options for specific modifications can be chosen which will then be incorporated into the calculated mass." & $"{vbCr}{vbCr}" & _
                        "Sequence Masses are calculated based on the accumulated occurrences of all the elements within each residue contained in the input sequence according to the" & $"{vbCr}" & _
                        "residue formula displayed in the Residue Formula menu option.  The sequence" & $"{vbCr}" & _
                        "mass is the sum of the product of the accumulated totals, with the addition" & $"{vbCr}" & _
                        "of water, based on the elemental masses obtained from either" & $"{vbCr}" & _
                        "http://www.physics.pelsalio.gov/PhysRefData/Compositions/index.html " & $"{vbCr}" & _
                        "Average C: 12.0107  H: 1.00794  N: 14.0067  O: 15.9994   P: 30.973761  S: 32.065  Se: 78.96" & $"{vbCr}" & _
                        "Monoisotopic C: 12.0000 H: 1.0078250321  N: 14.0030740052  O: 15.9949146221  P: 30.97376151  S: 31.97207069  78Se: 77.9173095  80Se: 79.9165218" & $"{vbCr}" & _
                        "or" & $"{vbCr}" & _
                        "the organic source abundance corrected average mass values as reported by" & $"{vbCr}" & _
                        "Zhang, Pan and Chen (Mass Spec Rev 28:147-176, 2009)." & $"{vbCr}" & _
                        "  C: 12.01079  H: 1.007968  N: 14.00669  O: 15.99937  S: 32.0639 " & $"{vbCr}{vbCr}" & _
                        "The Residue Codes menu option lists the valid single letter codes for the residues including some modified residues." & $"{vbCr}{vbCr}" & _
                        "A user defined mass can be added as residue code B in which a user specified mass is added to a specified base residue which may also be left blank." & $"{vbCr}{vbCr}" & _
                        "Phosphorylated modifications of serine, threonine and tyrosine are assigned to residue codes J, !, and %, respectively." & $"{vbCr}{vbCr}" & _
                        "Use ? and ~ markers for N- or O-linked glycans by selecting option and " & $"{vbCr}" & _
                        "inputing glycan counts." & $"{vbCr}{vbCr}" & _
                        " Press -Formula- button to obtain the elemental formula and mass of the list of peptides in the input box" & $"{vbCr}{vbCr}" & _
                        "Version 1.1 incorporates option for diethyl modification and citation information " & $"{vbCr}" & _
                        "Version 1.2 incorporates options for correcting for disulfide bonds, adding" & $"{vbCr}" & _
                        "mass for N- or O- linked glycans and adding option to use organic source dependent elemental isotope abundances." & $"{vbCr}" & _
                        "Version 1.3 incorporates the Elemental Formula Reporting Function and changesSe-Cys alkylation from carboxymethyl to carboxyamidomethyl form", "Instructions for PELSALIO Mass Calculator")

    End Sub

    ''' <summary>
    ''' This event is also handled by chkBox_Sulfer_CheckedChanged, so toggling 15N also blanks the
    ''' sulfur count box. If chbRandK was checked, clearing it here raises chbRandK_CheckedChanged,
    ''' which sets ckbN15 to False.
    ''' </summary>
    Private Sub ckbN15_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbN15.CheckedChanged
        Me.chbRandK.Checked = False

        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()

    End Sub

    Private Sub ckbAlkCysteine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbAlkCysteine.CheckedChanged

        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()

    End Sub

    Private Sub chkPyroGlutamate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPyroGlutamate.CheckedChanged

        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()

    End Sub

    ''' <summary>
    ''' The base-residue and added-mass inputs are enabled only while the user-defined residue
    ''' option is on. Turning it off also empties the added mass, and both branches empty the base
    ''' residue.
    ''' </summary>
    Private Sub chbUserDefinedMass_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbUserDefinedMass.CheckedChanged
        If Me.chbUserDefinedMass.Checked = True Then
            Me.lblMass2Add.Enabled = True
            Me.txbAddMass.Enabled = True
            Me.lblBaseResidue.Enabled = True
            Me.txbUserResidue.Enabled = True
            Call Me.ClearOutputText()
            Me.txbUserResidue.Text = ""
        Else
            Me.lblMass2Add.Enabled = False
            Me.txbAddMass.Text = ""
            Me.txbAddMass.Enabled = False
            Call Me.ClearOutputText()
            Me.lblBaseResidue.Enabled = False

            Me.txbUserResidue.Enabled = False
            Me.txbUserResidue.Text = ""
        End If
        Me.btnFindMass.Focus()
    End Sub

    Private Sub txbAddMass_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbAddMass.TextChanged

        Call Me.ClearOutputText()

    End Sub

    Private Sub txbUserResidue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbUserResidue.TextChanged
        Call Me.ClearOutputText()

    End Sub

    ''' <summary>
    ''' Mirror of ckbN15_CheckedChanged: checking the per-residue K/R option clears the
    ''' whole-sequence 15N option, since GetIons applies chbRandK only when ckbN15 is off.
    ''' </summary>
    Private Sub chbRandK_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbRandK.CheckedChanged
        Me.ckbN15.Checked = False

        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()

    End Sub

    ''' <summary>
    ''' Besides clearing the results, stamps the status bar with the current time as a record of the
    ''' last sequence edit.
    ''' </summary>
    Private Sub txbSequence_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbSequence.TextChanged

        Call Me.ClearOutputText()
        Me.ToolStripStatusLabel2.Text = CStr(Now)

    End Sub

    'Monoisotopic
    Private Sub RdbMonoisotopicMass_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbMonoisotopicMass.CheckedChanged

        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()

    End Sub

    'Average mass

    Private Sub RdbAverageMass_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdbAverageMass.CheckedChanged
        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()
    End Sub

    Private Sub Chb_Acetylation_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chb_Acetylation.CheckedChanged

        Call Me.ClearOutputText()
        Me.btnFindMass.Focus()

    End Sub


    Private Sub rdbC12diethyl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbC12diethyl.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    ''' <summary>
    ''' The carbon-12/carbon-13 choice that GetIons reads can be changed only while the N-terminal
    ''' diethyl option is checked.
    ''' </summary>
    Private Sub chkbxNtermEthyl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkbxNtermEthyl.CheckedChanged
        If Me.chkbxNtermEthyl.Checked = True Then
            Me.rdbC12diethyl.Enabled = True
            Me.rdbC13diethyl.Enabled = True
        Else
            Me.rdbC12diethyl.Enabled = False
            Me.rdbC13diethyl.Enabled = False
        End If
        Call Me.ClearOutputText()

    End Sub

    Private Sub ToolStripMenuResidueCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuResidueCode.Click

    End Sub

    ''' <summary>
    ''' Wired to both the sulfur checkbox and ckbN15, so a 15N toggle also runs this. Both branches
    ''' blank txb_S_number, and the box stays enabled only while sulfur is checked.
    ''' </summary>
    Private Sub chkBox_Sulfer_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBox_Sulfer.CheckedChanged, ckbN15.CheckedChanged
        If Me.chkBox_Sulfer.Checked = True Then
            Me.txb_S_number.Enabled = True

            Call Me.ClearOutputText()
            Me.txb_S_number.Text = ""
        Else

            Me.txb_S_number.Text = ""
            Me.txb_S_number.Enabled = False

            Call Me.ClearOutputText()

        End If
        Me.btnFindMass.Focus()
    End Sub

    Private Sub txb_S_number_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_S_number.TextChanged
        Call Me.ClearOutputText()

    End Sub

    ''' <summary>
    ''' Enabling glycan set A enables its eight count boxes and its N/S/T group and seeds each count
    ''' with "0". Disabling empties and disables them and unchecks the three site radio buttons.
    ''' Each Text assignment raises that box's TextChanged handler, which also clears the output.
    ''' </summary>
    Private Sub chkBox_Glycan_A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBox_Glycan_A.CheckedChanged

        If Me.chkBox_Glycan_A.Checked = True Then
            Me.txb_Mannose_A.Enabled = True
            Me.txb_Galactose_A.Enabled = True
            Me.txb_Fucose_A.Enabled = True
            Me.txb_Sialic_A.Enabled = True
            Me.txb_Nacetyl_A.Enabled = True
            Me.txb_GalN_A.Enabled = True
            Me.txb_Glucose_A.Enabled = True
            Me.txb_Neu5Gc_a.Enabled = True

            Me.grBox_NST_A.Enabled = True

            Call Me.ClearOutputText()

            Me.txb_Mannose_A.Text = "0"
            Me.txb_Galactose_A.Text = "0"
            Me.txb_Fucose_A.Text = "0"
            Me.txb_Sialic_A.Text = "0"
            Me.txb_Nacetyl_A.Text = "0"
            Me.txb_GalN_A.Text = "0"
            Me.txb_Glucose_A.Text = "0"
            Me.txb_Neu5Gc_a.Text = "0"

        Else

            Me.txb_Mannose_A.Text = ""
            Me.txb_Galactose_A.Text = ""
            Me.txb_Fucose_A.Text = ""
            Me.txb_Sialic_A.Text = ""
            Me.txb_Nacetyl_A.Text = ""
            Me.txb_GalN_A.Text = ""
            Me.txb_Glucose_A.Text = ""
            Me.txb_Neu5Gc_a.Text = ""

            Me.txb_Mannose_A.Enabled = False
            Me.txb_Galactose_A.Enabled = False
            Me.txb_Fucose_A.Enabled = False
            Me.txb_Sialic_A.Enabled = False
            Me.txb_Nacetyl_A.Enabled = False
            Me.txb_GalN_A.Enabled = False
            Me.txb_Glucose_A.Enabled = False
            Me.txb_Neu5Gc_a.Enabled = False

            Me.grBox_NST_A.Enabled = False

            Me.rdb_N_A.Checked = False
            Me.rdb_S_A.Checked = False
            Me.rdb_T_A.Checked = False

            Call Me.ClearOutputText()

        End If
        Me.grBox_NST_A.Focus()
    End Sub

    Private Sub txb_Mannose_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Mannose_A.TextChanged
        Call Me.ClearOutputText()

    End Sub

    ''' <summary>
    ''' Same enable, seed and reset pattern as set A, applied to the set B count boxes, group box
    ''' and site radio buttons.
    ''' </summary>
    Private Sub chkBox_Glycan_B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBox_Glycan_B.CheckedChanged

        If Me.chkBox_Glycan_B.Checked = True Then
            Me.txb_Mannose_B.Enabled = True
            Me.txb_Galactose_B.Enabled = True
            Me.txb_Fucose_B.Enabled = True
            Me.txb_Sialic_B.Enabled = True
            Me.txb_Nacetyl_B.Enabled = True
            Me.txb_GalN_B.Enabled = True
            Me.txb_Glucose_B.Enabled = True
            Me.txb_Neu5Gc_b.Enabled = True

            Me.grBox_NST_B.Enabled = True

            Call Me.ClearOutputText()

            Me.txb_Mannose_B.Text = "0"
            Me.txb_Galactose_B.Text = "0"
            Me.txb_Fucose_B.Text = "0"
            Me.txb_Sialic_B.Text = "0"
            Me.txb_Nacetyl_B.Text = "0"
            Me.txb_GalN_B.Text = "0"
            Me.txb_Glucose_B.Text = "0"
            Me.txb_Neu5Gc_b.Text = "0"

        Else

            Me.txb_Mannose_B.Text = ""
            Me.txb_Galactose_B.Text = ""
            Me.txb_Fucose_B.Text = ""
            Me.txb_Sialic_B.Text = ""
            Me.txb_Nacetyl_B.Text = ""
            Me.txb_GalN_B.Text = ""
            Me.txb_Glucose_B.Text = ""
            Me.txb_Neu5Gc_b.Text = ""

            Me.txb_Mannose_B.Enabled = False
            Me.txb_Galactose_B.Enabled = False
            Me.txb_Fucose_B.Enabled = False
            Me.txb_Sialic_B.Enabled = False
            Me.txb_Nacetyl_B.Enabled = False
            Me.txb_GalN_B.Enabled = False
            Me.txb_Glucose_B.Enabled = False
            Me.txb_Neu5Gc_b.Enabled = False

            Me.grBox_NST_B.Enabled = False

            Me.rdb_N_B.Checked = False
            Me.rdb_S_B.Checked = False
            Me.rdb_T_B.Checked = False

            Call Me.ClearOutputText()

        End If
        Me.grBox_NST_B.Focus()

    End Sub

    Private Sub txb_Galactose_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Galactose_A.TextChanged
        Call Me.ClearOutputText()
    End Sub

    Private Sub txb_Fucose_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Fucose_A.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Sialic_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Sialic_A.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Nacetyl_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Nacetyl_A.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_GalN_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_GalN_A.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Glucose_A_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Glucose_A.TextChanged
        Call Me.ClearOutputText()
    End Sub

    Private Sub txb_Mannose_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Mannose_B.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Galactose_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Galactose_B.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Fucose_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Fucose_B.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Sialic_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Sialic_B.TextChanged
        Call Me.ClearOutputText()
    End Sub

    Private Sub txb_Nacetyl_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Nacetyl_B.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_GalN_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_GalN_B.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Glucose_B_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Glucose_B.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_N_A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_N_A.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_S_A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_S_A.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_T_A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_T_A.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_N_B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_N_B.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_S_B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_S_B.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_T_B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_T_B.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_PELSALIO_element_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_PELSALIO_element.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub rdb_biological_element_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdb_biological_element.CheckedChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txbTrouble_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txb_Neu5Gc_a_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Neu5Gc_a.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub txb_Neu5Gc_b_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_Neu5Gc_b.TextChanged
        Call Me.ClearOutputText()

    End Sub

    Private Sub GlycanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlycanToolStripMenuItem.Click


    End Sub

End Class
