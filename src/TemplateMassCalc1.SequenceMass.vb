' Turns raw residue text typed on the form into a checked string of one-character residue codes,
' and computes the elemental composition and mass of such a string. SanitizeSequence reads one
' character at a time, applies the pyroglutamate and alkylated-cysteine options, and counts free
' Cys-like residues (C, U, X, Z). It aborts with a message box and an empty txtSStext on any
' rejected code. GetMass sums per-residue formulas from GetFormula, then adds terminal, sulfur,
' ethyl and acetyl adjustments and multiplies by element masses chosen from the form's mode
' radios. Both functions read form controls at call time, so the checkbox state must not change
' between them. GetMass needs a non-empty string whose first character shows whether the
' N-terminus is pyroglutamate ('^').
Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Failure is signalled only by an empty txtSStext, so callers must test for it. Characters
    ''' that match no Case below, such as spaces, digits and line feeds, are dropped without any
    ''' message.
    ''' </summary>
    Private Function SanitizeSequence(ByVal txtRawSequence As String, ByVal blnKeepCR As Boolean) As SeqCarrier

        Dim chrResidue As Char = Nothing
        Dim i As Integer = 0
        Dim seq As SeqCarrier

        seq.txtSStext = ""
        seq.intCysCount = 0
        ' blnS_free becomes True once any C, U, X or Z is seen, even when alkylation stops it from
        ' being counted in intCysCount.
        seq.blnS_free = False

        For i = 0 To Len(txtRawSequence) - 1

            ' UCase makes lowercase input acceptable, so "ac" and "AC" give the same result.
            chrResidue = UCase(txtRawSequence.Chars(i))
            If i = 0 Then

                ' With the pyroglutamate box checked, a leading Q or E is replaced by '^'; for
                ' example "qAK" becomes "^AK". Any other first residue aborts the whole sequence.
                If chkPyroGlutamate.Checked Then
                    If chrResidue = "Q" Or chrResidue = "E" Then
                        chrResidue = "^"c
                    Else
                        ClearOutputText()
                        MessageBox.Show("The pyroglutamate option should only be selected with Q or E as N-terminus", "Invalid pyroglutamate selection")
                        seq.txtSStext = ""
                        seq.intCysCount = 0
                        SanitizeSequence = seq
                        Exit Function
                    End If
                End If

            Else

                ' Only positions after the first are checked here, so a '^' typed as the first
                ' character is accepted even when the pyroglutamate box is unchecked.
                If chrResidue = "^" Then

                    ClearOutputText()
                    MessageBox.Show("The ^ symbol may be applied only at N-terminus", "Invalid pyroglutamate symbol location")
                    seq.txtSStext = ""
                    seq.intCysCount = 0
                    SanitizeSequence = seq
                    Exit Function

                End If

            End If

            ' Each Cys-like code follows the same pattern. If alkylation is on, it is renamed to a
            ' separate symbol and not counted; otherwise it is counted as free. For example, "CAC"
            ' gives "$A$" with count 0 when the box is checked, and "CAC" with count 2 when it is
            ' not.
            If chrResidue = "C" Then
                seq.blnS_free = True
                'handle alkylated Cys residue here
                If ckbAlkCysteine.Checked Then

                    chrResidue = "$"c

                Else

                    seq.intCysCount += 1

                End If
            End If

            'U is a reserved residue code for Selenocysteine (Sec)
            If chrResidue = "U" Then
                seq.blnS_free = True
                'handle alkylated Cys residue here
                If ckbAlkCysteine.Checked Then

                    ' With alkylation on, U is written as '*'.
                    chrResidue = "*"c

                Else

                    seq.intCysCount += 1

                End If
            End If

            'X is a reserved residue code for pyroGlu-C 
            If chrResidue = "X" Then
                seq.blnS_free = True
                'handle alkylated Cys residue here
                If ckbAlkCysteine.Checked Then

                    ' With alkylation on, X is written as '#'.
                    chrResidue = "#"c

                Else

                    seq.intCysCount += 1

                End If
            End If

            '"Z" is a reserved residue code for oxidized trp  	 
            If chrResidue = "Z" Then
                seq.blnS_free = True
                'handle alkylated Cys residue here
                If ckbAlkCysteine.Checked Then

                    ' With alkylation on, Z is written as '@'.
                    chrResidue = "@"c
                Else

                    seq.intCysCount += 1

                End If
            End If

            ' Accepted codes are copied through unchanged. The renamed symbols ($, *, #, @, ^)
            ' must also appear here, or they would be dropped after the renaming above.
            Select Case chrResidue
                Case "A"c : seq.txtSStext &= "A"
                Case "D"c : seq.txtSStext &= "D"
                Case "E"c : seq.txtSStext &= "E"
                Case "F"c : seq.txtSStext &= "F"
                Case "G"c : seq.txtSStext &= "G"
                Case "H"c : seq.txtSStext &= "H"
                Case "I"c : seq.txtSStext &= "I"
                Case "K"c : seq.txtSStext &= "K"
                Case "L"c : seq.txtSStext &= "L"
                Case "M"c : seq.txtSStext &= "M"
                Case "N"c : seq.txtSStext &= "N"
                Case "P"c : seq.txtSStext &= "P"
                Case "Q"c : seq.txtSStext &= "Q"
                Case "R"c : seq.txtSStext &= "R"
                Case "S"c : seq.txtSStext &= "S"
                Case "T"c : seq.txtSStext &= "T"
                Case "V"c : seq.txtSStext &= "V"
                Case "W"c : seq.txtSStext &= "W"
                Case "Y"c : seq.txtSStext &= "Y"
                Case "U"c : seq.txtSStext &= "U"
                Case "X"c : seq.txtSStext &= "X"
                Case "Z"c : seq.txtSStext &= "Z"
                Case "*"c : seq.txtSStext &= "*"
                Case "#"c : seq.txtSStext &= "#"
                Case "@"c : seq.txtSStext &= "@"
                Case "$"c : seq.txtSStext &= "$" 'alkyl Cys
                Case "^"c : seq.txtSStext &= "^" 'pyroGlu
                Case "C"c : seq.txtSStext &= "C"
                Case "O"c : seq.txtSStext &= "O"
                Case "B"c

                    ' B stands for the user-defined residue and is accepted only while that option
                    ' is enabled. GetMass later swaps it for the text in txbUserResidue.
                    If Not chbUserDefinedMass.Checked Then
                        MessageBox.Show("Invalid residue code: " & chrResidue)
                        seq.txtSStext = ""
                        SanitizeSequence = seq
                        Exit Function
                    End If

                    seq.txtSStext &= "B"

                Case "J"c : seq.txtSStext &= "J"
                Case "!"c : seq.txtSStext &= "!"
                Case "%"c : seq.txtSStext &= "%"
                Case "+"c : seq.txtSStext &= "+"
                Case "{"c : seq.txtSStext &= "{" ' alternate symbol for "S"
                Case "]"c : seq.txtSStext &= "]" ' alternate symbol for "T"
                Case "?"c : ' "?" is the residue code for GlcNAc

                    ' '?' is accepted only when glycan option A is checked.
                    If Not chkBox_Glycan_A.Checked Then
                        MessageBox.Show("Invalid residue code: " & chrResidue)
                        seq.txtSStext = ""
                        seq.intCysCount = 0
                        SanitizeSequence = seq
                        Exit Function
                    End If

                    seq.txtSStext &= "?"

                Case "~"c : ' "~" is the residue code for GlcNAc-GalNAc-Gal-NeuAc

                    ' '~' is accepted only when glycan option B is checked.
                    If Not chkBox_Glycan_B.Checked Then
                        MessageBox.Show("Invalid residue code: " & chrResidue)
                        seq.txtSStext = ""
                        seq.intCysCount = 0
                        SanitizeSequence = seq
                        Exit Function
                    End If

                    seq.txtSStext &= "~"

                ' When blnKeepCR is False, a carriage return becomes a space in the output.
                Case ControlChars.Cr
                    If Not blnKeepCR Then
                        seq.txtSStext &= " "
                    End If
                ' These punctuation characters are rejected outright, with an error message that
                ' shows the offending character.
                Case "&"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "("c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case ")"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "<"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "/"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "`"c : seq.txtSStext = "" : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "}"c : seq.txtSStext = "" : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "|"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "["c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "-"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case ","c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "."c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case ":"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case ";"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case """"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "_"c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
                Case "="c : seq.txtSStext = "" : seq.intCysCount = 0 : MessageBox.Show("Check for invalid residue code in sequence:   " & vbCrLf & vbTab & vbTab & chrResidue, "Error:  Unknown residue code.", MessageBoxButtons.OK, MessageBoxIcon.Error) : SanitizeSequence = seq : Exit Function
            End Select
        Next i

        ' Reached only when no character was rejected; txtSStext then holds the accepted codes in
        ' input order.
        SanitizeSequence = seq

    End Function

    ''' <summary>
    ''' Accumulates element counts residue by residue through GetFormula, then adds end-group and
    ''' modification atoms, and prices the counts with element masses for the selected mode. The
    ''' fixed-mass terms addmass and Smod change Mass but do not appear in the returned element
    ''' counts.
    ''' </summary>
    Private Function GetMass(ByVal txtSeq As String) As MassFormula
        Dim mass As New MassFormula

        Dim C_mass As Double = 0.0
        Dim H_mass As Double = 0.0
        Dim N_mass As Double = 0.0
        ' The N-15 and C-13 masses are fixed for every mode. They price the labelled counts
        ' intRKnitrogen and intRKcarbon, and N15_mass also replaces normal nitrogen when the N-15
        ' box is checked.
        Dim N15_mass As Double = 15.0001088984
        Dim O_mass As Double = 0.0
        Dim S_mass As Double = 0.0
        Dim Se_mass As Double = 0.0
        Dim C13_mass As Double = 13.0033548378
        Dim Smod As Double = 0.0
        Dim chrResidue As String = ""
        Dim addmass As Double = 0.0
        Dim i As Integer = 0

        Dim residueFormula As NumberOfElements
        Dim Se78_mass As Double = 0.0
        Dim Se80_mass As Double = 0.0
        Dim P_mass As Double = 0.0

        For i = 0 To Len(txtSeq) - 1
            chrResidue = UCase(txtSeq.Chars(i))

            If chrResidue = "B" Then
                ' Each B adds the txbAddMass value again, so "BB" with 100.5 entered adds 201.0.
                ' CDbl throws on text that is not a number, and the user residue text is looked up
                ' in place of B.
                addmass += CDbl(txbAddMass.Text)
                chrResidue = UCase(txbUserResidue.Text)
            End If


            residueFormula = GetFormula(chrResidue)

            mass.intCarbon += residueFormula.intCarbon
            mass.intHydrogen += residueFormula.intHydrogen
            mass.intNitrogen += residueFormula.intNitrogen
            mass.intOxygen += residueFormula.intOxygen
            mass.intSulfur += residueFormula.intSulfur
            mass.intSelenium += residueFormula.intSelenium
            mass.intSelenium78 += residueFormula.intSelenium78
            mass.intSelenium80 += residueFormula.intSelenium80
            mass.intRKcarbon += residueFormula.intRKcarbon
            mass.intRKnitrogen += residueFormula.intRKnitrogen
            mass.intPhosphorus += residueFormula.intPhosphorus

        Next i

        If RdbAverageMass.Checked = True Then

            If rdb_PELSALIO_element.Checked Then
                C_mass = 12.0107
                H_mass = 1.00794
                O_mass = 15.9994
                S_mass = 32.065
                Se_mass = 78.96
                ' In average mode both selenium isotope counts are priced at the average selenium
                ' mass.
                Se78_mass = Se_mass
                Se80_mass = Se_mass
                P_mass = 30.973762
            End If

            If rdb_biological_element.Checked Then
                C_mass = 12.01079
                H_mass = 1.007968
                O_mass = 15.99937
                S_mass = 32.0639
                Se_mass = 78.96
                Se78_mass = Se_mass
                Se80_mass = Se_mass
                P_mass = 30.973762
            End If

            If ckbN15.Checked = False Then

                If rdb_PELSALIO_element.Checked Then
                    N_mass = 14.0067
                End If

                If rdb_biological_element.Checked Then
                    N_mass = 14.00669
                End If

            Else
                N_mass = N15_mass
            End If
        Else 'assume mono isotopic 
            ' Any state other than average mode is treated as monoisotopic, and that radio is set
            ' so the form shows the mode actually used.
            RdbMonoisotopicMass.Checked = True
            C_mass = 12.0
            H_mass = 1.0078250321
            O_mass = 15.9949146221
            S_mass = 31.972071
            Se80_mass = 79.9165213
            Se78_mass = 77.9173091
            ' Selenium without an isotope label is priced as Se-80 in this mode.
            Se_mass = Se80_mass
            P_mass = 30.97376163
            If ckbN15.Checked = False Then
                N_mass = 14.0030740052
            Else
                N_mass = N15_mass
            End If

        End If


        ' Residue formulas are summed without the terminal water, which is added once here: H2
        ' plus O normally, or H plus O after a pyroglutamate '^'. In monoisotopic mode the normal
        ' case adds 2 × 1.0078250321 + 15.9949146221 = 18.0105646863. Chars(0) throws on an empty
        ' string, so callers must stop on the empty result that SanitizeSequence returns on error.
        If txtSeq.Chars(0) = "^" Then
            mass.intHydrogen += 1
            mass.intOxygen += 1
        Else
            mass.intHydrogen += 2
            mass.intOxygen += 1
        End If

        If chkBox_Sulfer.Checked Then
            ' Removes the number of hydrogens typed in txb_S_number. CInt rounds fractional text
            ' and throws on text that is not a number.
            mass.intHydrogen -= CInt(txb_S_number.Text)
        End If

        ' The N-terminal ethyl modification is added as a fixed mass through Smod rather than as
        ' atoms. The mass used depends on whether the C12 diethyl radio is checked.
        If chkbxNtermEthyl.Checked Then
            If rdbC12diethyl.Checked Then
                Smod += 56.0626002568
            Else
                Smod += 60.076019608
            End If
        End If

        ' Acetylation adds C2H2O to the counts, so it is priced in whichever mass mode is active.
        If Chb_Acetylation.Checked Then
            mass.intCarbon += 2
            mass.intOxygen += 1
            mass.intHydrogen += 2
        End If


        ' Each element count is multiplied by its mode-specific mass, and the fixed extras addmass
        ' and Smod are added after that.
        mass.Mass = C_mass * mass.intCarbon + H_mass * mass.intHydrogen + N_mass * mass.intNitrogen + O_mass * mass.intOxygen + S_mass * mass.intSulfur + Se_mass * mass.intSelenium + _
        Se78_mass * mass.intSelenium78 + Se80_mass * mass.intSelenium80 + C13_mass * mass.intRKcarbon + N15_mass * mass.intRKnitrogen + P_mass * mass.intPhosphorus + addmass + Smod


        ' The returned MassFormula carries both the summed element counts and the total Mass.
        GetMass = mass
    End Function

End Class
