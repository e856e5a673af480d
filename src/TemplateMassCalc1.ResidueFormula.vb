' Turns one sequence character into the element counts it adds to a formula, as part of the
' TemplateMassCalc1 form. GetFormula starts from zero counts and uses a Select Case on the
' character to add fixed carbon, hydrogen, nitrogen, oxygen, sulfur, phosphorus and selenium
' counts for that code. Some codes also read live form state. The chbRandK check box moves the
' carbon and nitrogen of "K" and "R" into separate counters. The "?" and "~" codes build a formula
' from the numbers typed into the glycan text boxes and from the radio buttons. Each call returns
' the counts for one character only, and nothing carries over between calls.
Partial Public Class TemplateMassCalc1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the element counts for a single code. The method never throws for an unknown code:
    ''' any string that matches no Case, including a multi-character string, skips every branch and
    ''' returns all-zero counts, the same as the explicit "" case. Only the "?" and "~" branches can
    ''' throw, when one of their text boxes does not hold a number. The result depends on the form's
    ''' check boxes, text boxes and radio buttons at the moment of the call, so the same code can
    ''' give different counts between calls.
    ''' </summary>
    Private Function GetFormula(ByVal strResidue As String) As NumberOfElements
        ' The counters start at zero, so each += below sets a field to that case's value. For
        ' example, "A" yields Carbon 3, Hydrogen 5, Nitrogen 1, Oxygen 1 and zero for everything
        ' else. Fields a branch does not touch, such as intPhosphorus outside the phosphorus cases
        ' or intRKcarbon outside "K" and "R", stay zero in the result.
        Dim strNoOfElements As NumberOfElements

        ' Exactly one Case runs per call, and the string must equal the Case label exactly. A code
        ' with surrounding spaces or extra characters matches no branch and yields zeros.
        Select Case strResidue
            Case "A"
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "D"
                strNoOfElements.intCarbon += 4
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 3
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "E"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 7
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 3
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "F"
                strNoOfElements.intCarbon += 9
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "G"
                strNoOfElements.intCarbon += 2
                strNoOfElements.intHydrogen += 3
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "H"
                strNoOfElements.intCarbon += 6
                strNoOfElements.intHydrogen += 7
                strNoOfElements.intNitrogen += 3
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            ' "I" and "L" add identical counts (C6 H11 N1 O1), so swapping one for the other never
            ' changes the formula or the mass built from it.
            Case "I"
                strNoOfElements.intCarbon += 6
                strNoOfElements.intHydrogen += 11
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "K"
                ' When chbRandK is checked, the carbon and nitrogen of "K" go into intRKcarbon and
                ' intRKnitrogen instead of intCarbon and intNitrogen. Hydrogen and oxygen stay in
                ' the ordinary counters. The element totals are the same either way. Checked gives
                ' C0 H12 N0 O1 plus RK C6 N2, and unchecked gives C6 H12 N2 O1. Any code that
                ' reads the result can therefore treat these atoms apart from the rest.
                If chbRandK.Checked = True Then
                    strNoOfElements.intCarbon += 0
                    strNoOfElements.intHydrogen += 12
                    strNoOfElements.intNitrogen += 0
                    strNoOfElements.intOxygen += 1
                    strNoOfElements.intSulfur += 0
                    strNoOfElements.intSelenium += 0
                    strNoOfElements.intSelenium78 += 0
                    strNoOfElements.intSelenium80 += 0

                    'add one K
                    strNoOfElements.intRKcarbon += 6
                    strNoOfElements.intRKnitrogen += 2
                Else
                    ' With chbRandK unchecked, "K" is counted like any other residue, and
                    ' intRKcarbon and intRKnitrogen stay zero.
                    strNoOfElements.intCarbon += 6
                    strNoOfElements.intHydrogen += 12
                    strNoOfElements.intNitrogen += 2
                    strNoOfElements.intOxygen += 1
                    strNoOfElements.intSulfur += 0
                    strNoOfElements.intSelenium += 0
                    strNoOfElements.intSelenium78 += 0
                    strNoOfElements.intSelenium80 += 0
                End If
            Case "L"
                strNoOfElements.intCarbon += 6
                strNoOfElements.intHydrogen += 11
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            ' "M" is one of the two single-letter codes that add sulfur here; the other is "C".
            ' Among the special codes, "$" also adds one sulfur.
            Case "M"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 1
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "N"
                strNoOfElements.intCarbon += 4
                strNoOfElements.intHydrogen += 6
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "P"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 7
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "Q"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 8
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "R"
                ' Same split as for "K": a checked chbRandK sends the 6 carbons and 4 nitrogens of
                ' "R" to the RK counters. Hydrogen 12 and oxygen 1 stay in the ordinary fields.
                ' Unchecked, the full C6 H12 N4 O1 goes into the ordinary counters.
                If chbRandK.Checked = True Then
                    strNoOfElements.intCarbon += 0
                    strNoOfElements.intHydrogen += 12
                    strNoOfElements.intNitrogen += 0
                    strNoOfElements.intOxygen += 1
                    strNoOfElements.intSulfur += 0
                    strNoOfElements.intSelenium += 0
                    strNoOfElements.intSelenium78 += 0
                    strNoOfElements.intSelenium80 += 0
                    'add 1 R
                    strNoOfElements.intRKcarbon += 6
                    strNoOfElements.intRKnitrogen += 4
                Else
                    strNoOfElements.intCarbon += 6
                    strNoOfElements.intHydrogen += 12
                    strNoOfElements.intNitrogen += 4
                    strNoOfElements.intOxygen += 1
                    strNoOfElements.intSulfur += 0
                    strNoOfElements.intSelenium += 0
                    strNoOfElements.intSelenium78 += 0
                    strNoOfElements.intSelenium80 += 0
                End If
            Case "S"
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "T"
                strNoOfElements.intCarbon += 4
                strNoOfElements.intHydrogen += 7
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "V"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "W"
                strNoOfElements.intCarbon += 11
                strNoOfElements.intHydrogen += 10
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "Y"
                strNoOfElements.intCarbon += 9
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "U"
                'SeC
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 1
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            ' Identical to "U" except that the selenium atom goes to intSelenium78.
            Case "X"
                'Sec78
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 1
                strNoOfElements.intSelenium80 += 0
            ' Identical to "U" except that the selenium atom goes to intSelenium80.
            Case "Z"
                'Sec80
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 1
            ' "*", "#" and "@" each add C5 H8 N2 O2 plus one selenium, placed in intSelenium,
            ' intSelenium78 and intSelenium80 respectively. That is "U" plus C2 H3 N1 O1.
            Case "*"
                'amidated SeC  
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 8
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 1
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "#"
                'amidated SeC78
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 8
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 1
                strNoOfElements.intSelenium80 += 0
            Case "@"
                'amidated SeC80
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 8
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 1
            ' Same C5 H8 N2 O2 base as "*", but with one sulfur instead of selenium.
            Case "$"
                'amidated S-Cys
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 8
                strNoOfElements.intNitrogen += 2
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 1
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "^"
                '2-Butanol-Asp
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 6
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            ' C3 H5 N1 O1 with one sulfur: the same layout as "U", with sulfur in place of
            ' selenium.
            Case "C"
                'S-Cys
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 5
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 1
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            Case "O"
                strNoOfElements.intCarbon += 12
                strNoOfElements.intHydrogen += 19
                strNoOfElements.intNitrogen += 3
                strNoOfElements.intOxygen += 2
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            ' "J", "!" and "%" are the only cases that add to intPhosphorus. Each adds one
            ' phosphorus and three more oxygens than "S", "T" and "Y" respectively. For example,
            ' "J" is C3 H6 N1 O5 P1, while "S" is C3 H5 N1 O2.
            Case "J" 'Phos-Ser
                strNoOfElements.intCarbon += 3
                strNoOfElements.intHydrogen += 6
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 5
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
                strNoOfElements.intPhosphorus += 1
            Case "!" 'Phos-Thr
                strNoOfElements.intCarbon += 4
                strNoOfElements.intHydrogen += 8
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 5
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
                strNoOfElements.intPhosphorus += 1
            Case "%" 'Phos-Tyr
                strNoOfElements.intCarbon += 9
                strNoOfElements.intHydrogen += 10
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 5
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
                strNoOfElements.intPhosphorus += 1
            ' The empty string is matched on purpose and adds nothing, so a blank position
            ' contributes zero counts instead of falling through unmatched.
            Case ""
                strNoOfElements.intCarbon += 0
                strNoOfElements.intHydrogen += 0
                strNoOfElements.intNitrogen += 0
                strNoOfElements.intOxygen += 0
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
                strNoOfElements.intPhosphorus += 0

            ' Glycan site A. If chkBox_Glycan_A is unchecked, this code adds nothing at all, not
            ' even an attachment residue, and the result is all zeros.
            Case "?"
                'glyco box
                If chkBox_Glycan_A.Checked = True Then
                    ' Each text box holds a count of one building block, and the count is
                    ' multiplied by that block's atoms. Carbon uses 6 for Mannose, Galactose,
                    ' Fucose and Glucose, 8 for Nacetyl and GalN, and 11 for Sialic and Neu5Gc.
                    ' CInt throws an InvalidCastException on empty or non-numeric text, so every
                    ' one of the eight boxes must hold a number. Decimal text is rounded to a
                    ' whole number.
                    strNoOfElements.intCarbon += CInt(txb_Mannose_A.Text) * 6 + CInt(txb_Galactose_A.Text) * 6 + CInt(txb_Fucose_A.Text) * 6 + CInt(txb_Sialic_A.Text) * 11 + CInt(txb_Nacetyl_A.Text) * 8 + CInt(txb_GalN_A.Text) * 8 + CInt(txb_Glucose_A.Text) * 6 + CInt(txb_Neu5Gc_a.Text) * 11
                    ' Worked example: Mannose 2 and Nacetyl 1, all other boxes 0. This gives
                    ' Carbon 2×6 + 1×8 = 20 and Hydrogen 2×10 + 1×13 = 33. The next two lines give
                    ' Oxygen 2×5 + 1×5 = 15 and Nitrogen 1. Sulfur, selenium and phosphorus are
                    ' never added by the glycan sums.
                    strNoOfElements.intHydrogen += CInt(txb_Mannose_A.Text) * 10 + CInt(txb_Galactose_A.Text) * 10 + CInt(txb_Fucose_A.Text) * 10 + CInt(txb_Sialic_A.Text) * 17 + CInt(txb_Nacetyl_A.Text) * 13 + CInt(txb_GalN_A.Text) * 13 + CInt(txb_Glucose_A.Text) * 10 + CInt(txb_Neu5Gc_a.Text) * 17
                    strNoOfElements.intOxygen += CInt(txb_Mannose_A.Text) * 5 + CInt(txb_Galactose_A.Text) * 5 + CInt(txb_Fucose_A.Text) * 4 + CInt(txb_Sialic_A.Text) * 8 + CInt(txb_Nacetyl_A.Text) * 5 + CInt(txb_GalN_A.Text) * 5 + CInt(txb_Glucose_A.Text) * 5 + CInt(txb_Neu5Gc_a.Text) * 9
                    ' Only Sialic, Nacetyl, GalN and Neu5Gc carry nitrogen, one each per unit. The
                    ' ×0 terms still call CInt, so those boxes must also parse.
                    strNoOfElements.intNitrogen += CInt(txb_Mannose_A.Text) * 0 + CInt(txb_Galactose_A.Text) * 0 + CInt(txb_Fucose_A.Text) * 0 + CInt(txb_Sialic_A.Text) * 1 + CInt(txb_Nacetyl_A.Text) * 1 + CInt(txb_GalN_A.Text) * 1 + CInt(txb_Glucose_A.Text) * 0 + CInt(txb_Neu5Gc_a.Text) * 1

                    ' The radio buttons add the residue the glycan sits on. Each adds the same
                    ' counts as the plain "N", "S" or "T" case, on top of the glycan sums. The
                    ' three Ifs are tested independently, so if more than one were checked, all
                    ' their counts would add up. If none is checked, only the glycan itself is
                    ' counted.
                    If rdb_N_A.Checked = True Then
                        'above + N
                        strNoOfElements.intCarbon += 4
                        strNoOfElements.intHydrogen += 6
                        strNoOfElements.intNitrogen += 2
                        strNoOfElements.intOxygen += 2
                        strNoOfElements.intSulfur += 0
                        strNoOfElements.intSelenium += 0
                        strNoOfElements.intSelenium78 += 0
                        strNoOfElements.intSelenium80 += 0
                    End If
                    ' Adds the "S" counts, C3 H5 N1 O2, to the glycan.
                    If rdb_S_A.Checked = True Then
                        'above + S
                        strNoOfElements.intCarbon += 3
                        strNoOfElements.intHydrogen += 5
                        strNoOfElements.intNitrogen += 1
                        strNoOfElements.intOxygen += 2
                        strNoOfElements.intSulfur += 0
                        strNoOfElements.intSelenium += 0
                        strNoOfElements.intSelenium78 += 0
                        strNoOfElements.intSelenium80 += 0
                    End If
                    ' Adds the "T" counts, C4 H7 N1 O2, to the glycan.
                    If rdb_T_A.Checked = True Then
                        'above + T
                        strNoOfElements.intCarbon += 4
                        strNoOfElements.intHydrogen += 7
                        strNoOfElements.intNitrogen += 1
                        strNoOfElements.intOxygen += 2
                        strNoOfElements.intSulfur += 0
                        strNoOfElements.intSelenium += 0
                        strNoOfElements.intSelenium78 += 0
                        strNoOfElements.intSelenium80 += 0
                    End If
                End If

            ' Glycan site B mirrors site A exactly, with chkBox_Glycan_B and the _B/_b controls.
            ' The two sites can therefore carry different compositions in one sequence. An
            ' unchecked chkBox_Glycan_B makes "~" contribute nothing.
            Case "~"
                'glyco box B
                If chkBox_Glycan_B.Checked = True Then
                    ' Same per-unit coefficients as site A, read from the _B text boxes. Any empty
                    ' or non-numeric box makes CInt throw here as well.
                    strNoOfElements.intCarbon += CInt(txb_Mannose_B.Text) * 6 + CInt(txb_Galactose_B.Text) * 6 + CInt(txb_Fucose_B.Text) * 6 + CInt(txb_Sialic_B.Text) * 11 + CInt(txb_Nacetyl_B.Text) * 8 + CInt(txb_GalN_B.Text) * 8 + CInt(txb_Glucose_B.Text) * 6 + CInt(txb_Neu5Gc_b.Text) * 11
                    strNoOfElements.intHydrogen += CInt(txb_Mannose_B.Text) * 10 + CInt(txb_Galactose_B.Text) * 10 + CInt(txb_Fucose_B.Text) * 10 + CInt(txb_Sialic_B.Text) * 17 + CInt(txb_Nacetyl_B.Text) * 13 + CInt(txb_GalN_B.Text) * 13 + CInt(txb_Glucose_B.Text) * 10 + CInt(txb_Neu5Gc_b.Text) * 17
                    strNoOfElements.intOxygen += CInt(txb_Mannose_B.Text) * 5 + CInt(txb_Galactose_B.Text) * 5 + CInt(txb_Fucose_B.Text) * 4 + CInt(txb_Sialic_B.Text) * 8 + CInt(txb_Nacetyl_B.Text) * 5 + CInt(txb_GalN_B.Text) * 5 + CInt(txb_Glucose_B.Text) * 5 + CInt(txb_Neu5Gc_b.Text) * 9
                    strNoOfElements.intNitrogen += CInt(txb_Mannose_B.Text) * 0 + CInt(txb_Galactose_B.Text) * 0 + CInt(txb_Fucose_B.Text) * 0 + CInt(txb_Sialic_B.Text) * 1 + CInt(txb_Nacetyl_B.Text) * 1 + CInt(txb_GalN_B.Text) * 1 + CInt(txb_Glucose_B.Text) * 0 + CInt(txb_Neu5Gc_b.Text) * 1

                    ' Same stacking rule as site A: each checked radio button adds its residue
                    ' counts independently of the others.
                    If rdb_N_B.Checked = True Then
                        'above + N
                        strNoOfElements.intCarbon += 4
                        strNoOfElements.intHydrogen += 6
                        strNoOfElements.intNitrogen += 2
                        strNoOfElements.intOxygen += 2
                        strNoOfElements.intSulfur += 0
                        strNoOfElements.intSelenium += 0
                        strNoOfElements.intSelenium78 += 0
                        strNoOfElements.intSelenium80 += 0
                    End If

                    If rdb_S_B.Checked = True Then
                        'above + S
                        strNoOfElements.intCarbon += 3
                        strNoOfElements.intHydrogen += 5
                        strNoOfElements.intNitrogen += 1
                        strNoOfElements.intOxygen += 2
                        strNoOfElements.intSulfur += 0
                        strNoOfElements.intSelenium += 0
                        strNoOfElements.intSelenium78 += 0
                        strNoOfElements.intSelenium80 += 0
                    End If

                    If rdb_T_B.Checked = True Then
                        'above + T
                        strNoOfElements.intCarbon += 4
                        strNoOfElements.intHydrogen += 7
                        strNoOfElements.intNitrogen += 1
                        strNoOfElements.intOxygen += 2
                        strNoOfElements.intSulfur += 0
                        strNoOfElements.intSelenium += 0
                        strNoOfElements.intSelenium78 += 0
                        strNoOfElements.intSelenium80 += 0
                    End If

                End If

            ' "+", "{" and "]" add C5 H9 N1 O1 plus one selenium, placed in intSelenium,
            ' intSelenium78 and intSelenium80 respectively. This is the "M" formula with the
            ' sulfur replaced by selenium.
            Case "+"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 1
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 0
            ' Same as "+" but counted under intSelenium78.
            Case "{"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 1
                strNoOfElements.intSelenium80 += 0
            ' Same as "+" but counted under intSelenium80.
            Case "]"
                strNoOfElements.intCarbon += 5
                strNoOfElements.intHydrogen += 9
                strNoOfElements.intNitrogen += 1
                strNoOfElements.intOxygen += 1
                strNoOfElements.intSulfur += 0
                strNoOfElements.intSelenium += 0
                strNoOfElements.intSelenium78 += 0
                strNoOfElements.intSelenium80 += 1
        End Select

        ' The structure is returned by value, so changing the result does not affect later calls.
        ' Each call builds its counts from zero again.
        Return strNoOfElements

    End Function

End Class
