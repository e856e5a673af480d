' Holds the form's input validation and its elemental-formula output. btnFormula_Click clears the
' output, resets the options through InitialConditionsFormula, and sanitizes the sequence box
' through SanitizeSequence. It then passes the resulting SeqCarrier to InputFieldErrorCheck, which
' must return True before any output is written. After that it splits the sequence at spaces,
' calls GetMass once per chunk, and appends one formula line per chunk to txbIons.
' InitialConditionsMass is the counterpart that re-enables the option controls that
' InitialConditionsFormula disables.
Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carries the sanitized sequence plus the facts InputFieldErrorCheck tests: txtSStext is
    ''' searched for residue codes, intCysCount is the upper limit for the sulfur count entered, and
    ''' blnS_free must be True for the alkylated-cysteine option.
    ''' </summary>
    Private Structure SeqCarrier
        Dim txtSStext As String
        Dim intCysCount As Integer
        Dim blnS_free As Boolean
    End Structure
    ''' <summary>
    ''' Per-chunk result returned by GetMass: a mass plus element counts. btnFormula_Click adds the
    ''' two selenium isotope fields into intSelenium before printing, and does not print the RK
    ''' fields.
    ''' </summary>
    Private Structure MassFormula
        Dim Mass As Double
        Dim intCarbon As Integer
        Dim intHydrogen As Integer
        Dim intOxygen As Integer
        Dim intNitrogen As Integer
        Dim intSulfur As Integer
        Dim intSelenium As Integer
        Dim intSelenium78 As Integer
        Dim intSelenium80 As Integer
        Dim intRKcarbon As Integer
        Dim intRKnitrogen As Integer
        Dim intPhosphorus As Integer
    End Structure
    ''' <summary>
    ''' Same element counts as MassFormula but with no mass field.
    ''' </summary>
    Private Structure NumberOfElements
        Dim intCarbon As Integer
        Dim intHydrogen As Integer
        Dim intOxygen As Integer
        Dim intNitrogen As Integer
        Dim intSulfur As Integer
        Dim intSelenium As Integer
        Dim intSelenium78 As Integer
        Dim intSelenium80 As Integer
        Dim intRKcarbon As Integer
        Dim intRKnitrogen As Integer
        Dim intPhosphorus As Integer
    End Structure
    ''' <summary>
    ''' Test for User Input Errors for all non-text box input methods
    ''' </summary>
    ''' <remarks>Added: 22 Jul 2008</remarks>
    Private Function InputFieldErrorCheck(ByVal txtCheckSeq As SeqCarrier) As Boolean

        ' The return value starts False, so every Exit Function reports failure and only the final
        ' Return True means all checks passed. Checks run in a fixed order; the first one that
        ' fails clears the output, shows a single message and stops.
        Dim intBlocation As Integer = 0
        Dim blnCysPresent As Boolean = False
        InputFieldErrorCheck = False
        ' The raw box is tested before the sanitized text, because the sanitized text can be empty
        ' or a lone space even when the box is not.
        If txbSequence.Text = "" Then
            ClearOutputText()
            MessageBox.Show("Please enter sequence into Sequence Box.", _
            "Sequence is Missing")
            Exit Function
        End If

        If txtCheckSeq.txtSStext = "" Or txtCheckSeq.txtSStext = " " Then
            ClearOutputText()
            MessageBox.Show("Please enter valid residue codes as sequence into the Sequence Box.", _
            "Sequence is Missing")
            Exit Function
        End If
        If chbUserDefinedMass.Checked = True Then
            If txbAddMass.Text = "" Then
                ClearOutputText()
                MessageBox.Show("Please enter user assigned mass.", _
                 "Mass for B code is missing")
                Exit Function
            ElseIf Not IsNumeric(txbAddMass.Text) Then
                ClearOutputText()
                MessageBox.Show("Please enter numbers only for B code masses.", _
                "Non-numeric input")
                Exit Function
            End If
        End If
        If ckbAlkCysteine.Checked = True Then
            ' A Boolean compared with 0 is True only when it is False, so this fires when
            ' blnS_free is False.
            If txtCheckSeq.blnS_free = 0 Then
                ClearOutputText()
                MessageBox.Show("Carboxyamidomethyl cysteine option is not available without free Cys or Se-Cys in sequence")
                Exit Function
            End If
        End If
        If chkBox_Sulfer.Checked = True Then
            ' InStr returns a 1-based position or 0, and Or combines the positions bitwise. Any
            ' found letter makes the result nonzero; for "ACD", C is at 2 and the rest give 0, so
            ' the result is 2 and the test passes. The flag is only acted on by the last check in
            ' the function.
            If InStr(txtCheckSeq.txtSStext, "C") Or InStr(txtCheckSeq.txtSStext, "U") Or _
            InStr(txtCheckSeq.txtSStext, "X") Or InStr(txtCheckSeq.txtSStext, "Z") Then
                blnCysPresent = True
            End If
            If txb_S_number.Text = "" Then
                ClearOutputText()
                MessageBox.Show("Please enter number of Sulfer atoms participating in disulfide bonds.", "Number is missing")
                Exit Function
            ElseIf Not IsNumeric(txb_S_number.Text) Then
                ClearOutputText()
                MessageBox.Show("Please only enter numbers.", "Non-numeric input")
                Exit Function
            ElseIf txtCheckSeq.intCysCount < CInt(txb_S_number.Text) Or CInt(txb_S_number.Text) < 0 Then
                ClearOutputText()
                MessageBox.Show("Number of S cannot be greater than the number of " & _
                    "free Cys or Se-Cys in Sequence or less than 0.", _
                    "Too many S specified")
                Exit Function
            End If
        End If
        If chkBox_Glycan_A.Checked = True Then
            ' This branch only catches all seven A fields being blank. Because IsNumeric("") is
            ' False, the next branch rejects any single blank field, so every field needs a
            ' number, zeros included. The Neu5Gc field is not tested.
            If txb_Mannose_A.Text = "" And txb_Galactose_A.Text = "" And _
            txb_Fucose_A.Text = "" And txb_Sialic_A.Text = "" And _
            txb_Nacetyl_A.Text = "" And txb_GalN_A.Text = "" And _
            txb_Glucose_A.Text = "" Then
                ClearOutputText()
                MessageBox.Show("Please enter a value in at least one of " & _
                    "the glycan residue input fields.", _
                    "Number is missing")
                Exit Function
            ElseIf Not IsNumeric(txb_Mannose_A.Text) Or _
            Not IsNumeric(txb_Galactose_A.Text) Or _
            Not IsNumeric(txb_Fucose_A.Text) Or _
            Not IsNumeric(txb_Sialic_A.Text) Or _
            Not IsNumeric(txb_Nacetyl_A.Text) Or _
            Not IsNumeric(txb_GalN_A.Text) Or _
            Not IsNumeric(txb_Glucose_A.Text) Then
                ClearOutputText()
                MessageBox.Show("Please only enter numbers in the glycan residue input fields.", _
                    "Non-numeric input")
                Exit Function
            End If
        End If
        If chkBox_Glycan_B.Checked = True Then
            ' Same two-step rule as the A glycan fields, applied to the seven B fields.
            If txb_Mannose_B.Text = "" And txb_Galactose_B.Text = "" And _
            txb_Fucose_B.Text = "" And txb_Sialic_B.Text = "" And _
            txb_Nacetyl_B.Text = "" And txb_GalN_B.Text = "" And _
            txb_Glucose_B.Text = "" Then
                ClearOutputText()
                MessageBox.Show("Please enter a value in at least one of " & _
                    "the glycan residue input fields.", _
                    "Number is missing")
                Exit Function
            ElseIf Not IsNumeric(txb_Mannose_B.Text) Or _
            Not IsNumeric(txb_Galactose_B.Text) Or _
            Not IsNumeric(txb_Fucose_B.Text) Or _
            Not IsNumeric(txb_Sialic_B.Text) Or _
            Not IsNumeric(txb_Nacetyl_B.Text) Or _
            Not IsNumeric(txb_GalN_B.Text) Or _
            Not IsNumeric(txb_Glucose_B.Text) Then
                ClearOutputText()
                MessageBox.Show("Please only enter numbers in the " & _
                "glycan residue input fields.", _
                "Non-numeric input")
                Exit Function
            End If
        End If
        ' The user-defined mass option requires at least one B code in the sanitized sequence,
        ' since that is what the mass is entered for.
        If chbUserDefinedMass.Checked = True Then
            intBlocation = InStr(txtCheckSeq.txtSStext, "B")
            If intBlocation = 0 Then
                ClearOutputText()
                MessageBox.Show("Your sequence does not have a B residue code", _
                "Where's the B?")
                Exit Function
            End If
        End If
        ' The glycan A option requires a ? code in the sequence, and the glycan B option requires
        ' a ~ code.
        If chkBox_Glycan_A.Checked = True Then
            intBlocation = InStr(txtCheckSeq.txtSStext, "?")
            If intBlocation = 0 Then
                ClearOutputText()
                MessageBox.Show("Your sequence does not have a ? residue code", _
                "Missing residue code")
                Exit Function
            End If
        End If
        If chkBox_Glycan_B.Checked = True Then
            intBlocation = InStr(txtCheckSeq.txtSStext, "~")
            If intBlocation = 0 Then
                ClearOutputText()
                MessageBox.Show("Your sequence does not have a ~ residue code", _
                "Missing residue code")
                Exit Function
            End If
        End If
        ' This runs after the count checks have passed and, unlike the others, does not clear the
        ' output before showing its message.
        If chkBox_Sulfer.Checked = True Then
            If blnCysPresent = False Then
                MessageBox.Show("Please uncheck the Sulfer option as the " & _
                    "sequence does not contain free cysteine", _
                    "Incompatible option")
                Exit Function
            End If
        End If
        Return True

    End Function


    Private Sub lblBaseResidue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBaseResidue.Click

    End Sub


    ''' <summary>
    ''' Builds one elemental formula line per space-separated chunk of the sequence. It stops
    ''' silently after the validation message if InputFieldErrorCheck returns False.
    ''' </summary>
    Private Sub btnFormula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormula.Click

        Dim intResCount As Integer = 0
        Dim intResSeqCount As Integer = 0
        Dim intSpaceCounter As Integer = 0
        Dim intCounter As Integer
        Dim strIntRes() As String
        Dim arrstrSeq() As String
        Dim udt_Mass As New MassFormula

        ClearOutputText()
        ' Stamps the status bar with the current date and time, converted to text.
        ToolStripStatusLabel2.Text = Now

        ' This unchecks the glycan, sulfur, user-mass and N-terminal options before validation
        ' runs, so their checks in InputFieldErrorCheck cannot fire on this path. The alkylation
        ' and average-mass settings are not reset.
        InitialConditionsFormula()
        If RdbAverageMass.Checked = True Then
            MessageBox.Show("Average values will be displayed, press enter to continue", "Average Value Alert")
        End If
        Dim SeqInfo As New SeqCarrier

        SeqInfo = SanitizeSequence(txbSequence.Text, False)


        If InputFieldErrorCheck(SeqInfo) = False Then
            Exit Sub
        End If

        ' Holds one character per slot, sized Len+1. The final pass takes Left of more than the
        ' whole string, so the last slot repeats the last character. For "AB CD" (length 5) the
        ' slots are A, B, space, C, D, D. The split loop below stops at Len-1 and never reads that
        ' extra slot.
        ReDim strIntRes(Len(Trim(SeqInfo.txtSStext)))
        For intCounter = 0 To Len(Trim(SeqInfo.txtSStext))
            strIntRes(intCounter) = Microsoft.VisualBasic.Right _
            (Microsoft.VisualBasic.Left(Trim(SeqInfo.txtSStext), intCounter + 1), 1)

            If strIntRes(intCounter) = " " Then
                intSpaceCounter = intSpaceCounter + 1
            End If
        Next

        ' The upper bound is spaces+1, giving one slot more than the number of chunks. Only slots
        ' 0 through intSpaceCounter are filled and read.
        ReDim arrstrSeq(intSpaceCounter + 1)

        ' Characters are appended to the current chunk, and each space moves to the next chunk;
        ' concatenating onto an unset element starts from an empty string. For example, "AB CD"
        ' gives chunk 0 = "AB" and chunk 1 = "CD".
        For intResCount = 0 To Len(Trim(SeqInfo.txtSStext)) - 1
            If Not strIntRes(intResCount) = " " Then
                arrstrSeq(intResSeqCount) = arrstrSeq(intResSeqCount) & strIntRes(intResCount)
            Else
                intResSeqCount = intResSeqCount + 1
            End If
        Next

        For intCounter = 0 To intSpaceCounter

            ' The result is replaced for every chunk, so nothing carries over between output
            ' lines.
            udt_Mass = GetMass(arrstrSeq(intCounter))

            ' Folds both selenium isotope counts into the total, so the printed formula shows a
            ' single Se count.
            udt_Mass.intSelenium = udt_Mass.intSelenium + _
            (udt_Mass.intSelenium78 + udt_Mass.intSelenium80)

            ' The branches print C, H, N and O always, even at zero, then P, S and Se in that
            ' order only when their count is above zero. For example, P=1, S=2, Se=0 takes the
            ' third branch and prints "...P1S2". Each line is the formula, a tab, the mass, a tab,
            ' and the chunk; some branches insert spaces before the first tab.
            If udt_Mass.intSulfur > 0 And udt_Mass.intSelenium > 0 And udt_Mass.intPhosphorus > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                 "H" & udt_Mass.intHydrogen & _
                 "N" & udt_Mass.intNitrogen & _
                 "O" & udt_Mass.intOxygen & _
                 "P" & udt_Mass.intPhosphorus & _
                 "S" & udt_Mass.intSulfur & "Se" & udt_Mass.intSelenium & _
                 vbTab & udt_Mass.Mass & vbTab & arrstrSeq(intCounter) & vbNewLine

            ElseIf udt_Mass.intSulfur > 0 And udt_Mass.intSelenium > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                 "H" & udt_Mass.intHydrogen & _
                 "N" & udt_Mass.intNitrogen & _
                 "O" & udt_Mass.intOxygen & _
                 "S" & udt_Mass.intSulfur & "Se" & udt_Mass.intSelenium & _
                 vbTab & udt_Mass.Mass & vbTab & arrstrSeq(intCounter) & vbNewLine

            ElseIf udt_Mass.intSulfur > 0 And udt_Mass.intPhosphorus > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                            "H" & udt_Mass.intHydrogen & _
                            "N" & udt_Mass.intNitrogen & _
                            "O" & udt_Mass.intOxygen & _
                            "P" & udt_Mass.intPhosphorus & _
                            "S" & udt_Mass.intSulfur & vbTab & udt_Mass.Mass & _
                            vbTab & arrstrSeq(intCounter) & vbNewLine

            ElseIf udt_Mass.intSulfur > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                  "H" & udt_Mass.intHydrogen & _
                  "N" & udt_Mass.intNitrogen & _
                  "O" & udt_Mass.intOxygen & _
                  "S" & udt_Mass.intSulfur & _
                  "      " & vbTab & udt_Mass.Mass & _
                  vbTab & arrstrSeq(intCounter) & vbNewLine

            ElseIf udt_Mass.intSelenium > 0 And udt_Mass.intPhosphorus > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                           "H" & udt_Mass.intHydrogen & _
                           "N" & udt_Mass.intNitrogen & _
                           "O" & udt_Mass.intOxygen & _
                           "P" & udt_Mass.intPhosphorus & _
                           "Se" & udt_Mass.intSelenium & vbTab & udt_Mass.Mass & _
                           vbTab & arrstrSeq(intCounter) & vbNewLine

            ElseIf udt_Mass.intSelenium > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                    "H" & udt_Mass.intHydrogen & _
                    "N" & udt_Mass.intNitrogen & _
                    "O" & udt_Mass.intOxygen & _
                    "Se" & udt_Mass.intSelenium & "      " & vbTab & udt_Mass.Mass & _
                    vbTab & arrstrSeq(intCounter) & vbNewLine

            ElseIf udt_Mass.intPhosphorus > 0 Then
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                    "H" & udt_Mass.intHydrogen & _
                    "N" & udt_Mass.intNitrogen & _
                    "O" & udt_Mass.intOxygen & _
                    "P" & udt_Mass.intPhosphorus & "     " & vbTab & udt_Mass.Mass & _
                    vbTab & arrstrSeq(intCounter) & "     " & vbNewLine

            Else
                txbIons.Text &= "C" & udt_Mass.intCarbon & _
                    "H" & udt_Mass.intHydrogen & _
                    "N" & udt_Mass.intNitrogen & _
                    "O" & udt_Mass.intOxygen & _
                    "       " & vbTab & udt_Mass.Mass & _
                    vbTab & arrstrSeq(intCounter) & vbNewLine
            End If
        Next
    End Sub

    ''' <summary>
    ''' Puts the form into formula mode. It unchecks and disables the glycan, pyroglutamate, sulfur,
    ''' user-mass and N-terminal options, disables every glycan count box and their labels, shows
    ''' txbAlert, and empties txbIons.
    ''' </summary>
    Private Sub InitialConditionsFormula()
        txbIons.Enabled = True
        chkBox_Glycan_A.Enabled = False
        chkBox_Glycan_B.Enabled = False
        chkPyroGlutamate.Enabled = False
        chkBox_Glycan_A.Checked = False
        chkBox_Glycan_B.Checked = False
        chkPyroGlutamate.Checked = False
        rdb_N_A.Enabled = False
        rdb_N_B.Enabled = False
        rdb_T_A.Enabled = False
        rdb_T_B.Enabled = False
        rdb_S_A.Enabled = False
        rdb_S_B.Enabled = False
        txb_Fucose_A.Enabled = False
        txb_Galactose_A.Enabled = False
        txb_GalN_A.Enabled = False
        txb_Glucose_A.Enabled = False
        txb_Mannose_A.Enabled = False
        txb_Nacetyl_A.Enabled = False
        txb_Neu5Gc_a.Enabled = False
        txb_Sialic_A.Enabled = False
        rdb_N_B.Enabled = False
        rdb_T_B.Enabled = False
        rdb_S_B.Enabled = False
        txb_Fucose_B.Enabled = False
        txb_Galactose_B.Enabled = False
        txb_GalN_B.Enabled = False
        txb_Glucose_B.Enabled = False
        txb_Mannose_B.Enabled = False
        txb_Nacetyl_B.Enabled = False
        txb_Neu5Gc_b.Enabled = False
        txb_Sialic_B.Enabled = False
        txbUserResidue.Enabled = False
        txb_S_number.Enabled = False
        txbAddMass.Enabled = False
        chbUserDefinedMass.Enabled = False
        chkBox_Sulfer.Enabled = False
        chkbxNtermEthyl.Enabled = False
        chbUserDefinedMass.Checked = False
        chkBox_Sulfer.Checked = False
        chkbxNtermEthyl.Checked = False
        rdbC12diethyl.Enabled = False
        rdbC13diethyl.Enabled = False
        Label1.Enabled = False
        Label8.Enabled = False
        Label9.Enabled = False
        Label10.Enabled = False
        Label11.Enabled = False
        Label12.Enabled = False
        Label13.Enabled = False
        Label14.Enabled = False
        txbAlert.Visible = True
        txbIons.Clear()
    End Sub
    ''' <summary>
    ''' Reverses only part of InitialConditionsFormula. It re-enables the option check boxes, the
    ''' site radio buttons and the labels, and hides txbAlert. The glycan count boxes,
    ''' txbUserResidue, txbAddMass, txb_S_number and the two diethyl radio buttons stay disabled,
    ''' and no option is re-checked.
    ''' </summary>
    Private Sub InitialConditionsMass()
        chkBox_Glycan_A.Enabled = True
        chkBox_Glycan_B.Enabled = True
        chkPyroGlutamate.Enabled = True
        txbAlert.Visible = False
        rdb_N_A.Enabled = True
        rdb_S_A.Enabled = True
        rdb_T_A.Enabled = True
        rdb_N_B.Enabled = True
        rdb_S_B.Enabled = True
        rdb_T_B.Enabled = True
        chbUserDefinedMass.Enabled = True
        chkBox_Sulfer.Enabled = True
        chkbxNtermEthyl.Enabled = True
        Label1.Enabled = True
        Label8.Enabled = True
        Label9.Enabled = True
        Label10.Enabled = True
        Label11.Enabled = True
        Label12.Enabled = True
        Label13.Enabled = True
        Label14.Enabled = True
    End Sub

    Private Sub IIsoleucineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IIsoleucineToolStripMenuItem.Click

    End Sub

    Private Sub PProlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PProlineToolStripMenuItem.Click

    End Sub

    Private Sub YTyrosineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YTyrosineToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripTextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox2.Click

    End Sub
End Class
