''' <summary>
''' --Find Mass-- and Formula, run through the main window as a person would.
''' </summary>
Public Class MassTests

    ''' <summary>
    ''' Average mass with the PELSALIO table is the default, and the biological table raises the
    ''' average by 0.0040. In monoisotopic mode each m/z is (mass + n × 1.00728)/n, for example
    ''' (799.3600 + 2 × 1.00728)/2 = 400.6873.
    ''' </summary>
    <Fact>
    Sub MassAndChargeStatesInEachMassMode()
        Using form = OpenForm()
            Assert.Equal("799.8225", FindMass(form, "PEPTIDE"))
            form.rdb_biological_element.Checked = True
            Assert.Equal("799.8265", FindMass(form, "PEPTIDE"))
            form.RdbMonoisotopicMass.Checked = True
            Assert.Equal("799.3600", FindMass(form, "PEPTIDE"))
            Assert.Equal("800.3672", form.txbmz1.Text.Trim())
            Assert.Equal("400.6873", form.txbmz2.Text.Trim())
            Assert.Equal("267.4606", form.txbmz3.Text.Trim())
        End Using
    End Sub

    ''' <summary>
    ''' Product ions appear only in monoisotopic mode without the S option. Otherwise txbIons holds
    ''' an explanation and is disabled.
    ''' </summary>
    <Fact>
    Sub ProductIonsOnlyInMonoisotopicModeWithoutDisulfides()
        Using form = OpenForm()
            FindMass(form, "PEPTIDE")
            Assert.Equal("Product ions are only displayed when the monoisotopic mass selection is active", form.txbIons.Text)
            Assert.False(form.txbIons.Enabled)

            form.RdbMonoisotopicMass.Checked = True
            FindMass(form, "PEPTIDE")
            Assert.True(form.txbIons.Enabled)
            ' Rows are split on CRLF and columns on tabs. Row index 2 pairs the b ion of PE in
            ' column 1 (97.05276 + 129.04259 + 1.00728 = 227.1026) with the y ion of EPTIDE in
            ' column 7 (799.3600 − 97.05276 + 1.00728 = 703.3145). Column 12 names the y fragment.
            Dim rows = form.txbIons.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(8, rows.Length)
            Dim row2 = rows(2).Split(CChar(vbTab))
            Assert.Equal("227.1026", row2(1).Trim())
            Assert.Equal("703.3145", row2(7).Trim())
            Assert.Equal("EPTIDE", row2(12))
            ' Row 3's y fragment starts at P, so it has no z ions.
            Dim row3 = rows(3).Split(CChar(vbTab))
            Assert.Equal("PTIDE", row3(12))
            Assert.Equal("-----", row3(10).Trim())
            Assert.Equal("-----", row3(11).Trim())

            ' GCGCG has two cysteines, so an S count of 2 passes the checks, and the ions box
            ' switches to the disulfide text.
            form.chkBox_Sulfer.Checked = True
            form.txb_S_number.Text = "2"
            FindMass(form, "GCGCG")
            Assert.Equal("Product ions are not displayed when disulfide bond selection is active", form.txbIons.Text)
            Assert.False(form.txbIons.Enabled)
        End Using
    End Sub

    <Fact>
    Sub ProductIonsFollowTheNTerminalAndN15Options()
        Using form = OpenForm()
            form.RdbMonoisotopicMass.Checked = True
            ' Acetyl and diethyl both stay off the y series: y1 of GG is plain glycine.
            form.Chb_Acetylation.Checked = True
            form.chkbxNtermEthyl.Checked = True
            FindMass(form, "GG")
            Dim rows = form.txbIons.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            ' The glycine residue, water and a proton give 57.02146 + 18.01056 + 1.00728 =
            ' 76.0393, with no acetyl or ethyl mass added.
            Assert.Equal("76.0393", rows(2).Split(CChar(vbTab))(7).Trim())

            ' With 15N, the N that the c ion gains and the z ion loses at K is 15N too.
            form.Chb_Acetylation.Checked = False
            form.chkbxNtermEthyl.Checked = False
            ' The N-terminal options are cleared first, so the later values show only the 15N
            ' shift.
            form.ckbN15.Checked = True
            FindMass(form, "GGKG")
            rows = form.txbIons.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal("135.0679", rows(2).Split(CChar(vbTab))(4).Trim())
            Dim row3 = rows(3).Split(CChar(vbTab))
            Assert.Equal("189.1023", row3(10).Trim())
            ' Column 11 is 1.0073 above column 10 for the same z fragment.
            Assert.Equal("190.1096", row3(11).Trim())
        End Using
    End Sub

    ''' <summary>
    ''' Plain GG is 2 × 57.02146 + 18.01056 = 132.0535. Acetylation adds 42.0106 to give 174.0641,
    ''' C12 diethyl adds 56.0626 to give 188.1161, and C13 diethyl is 4.0134 heavier again.
    ''' </summary>
    <Theory>
    <InlineData("N15", "GG", "134.0476")>
    <InlineData("heavyRK", "GKG", "268.1627")>
    <InlineData("alkylation", "GCG", "292.0841")>
    <InlineData("pyroglutamate", "QGG", "243.0855")>
    <InlineData("acetylation", "GG", "174.0641")>
    <InlineData("diethylC12", "GG", "188.1161")>
    <InlineData("diethylC13", "GG", "192.1295")>
    <InlineData("disulfide", "GCGCG", "393.0777")>
    <InlineData("userMass", "GBG", "299.0519")>
    Sub EachModificationChangesTheMassByItsOwnAmount(modification As String, sequence As String, expected As String)
        Using form = OpenForm()
            form.RdbMonoisotopicMass.Checked = True
            Select Case modification
                Case "N15" : form.ckbN15.Checked = True
                Case "heavyRK" : form.chbRandK.Checked = True
                Case "alkylation" : form.ckbAlkCysteine.Checked = True
                Case "pyroglutamate" : form.chkPyroGlutamate.Checked = True
                Case "acetylation" : form.Chb_Acetylation.Checked = True
                Case "diethylC12" : form.chkbxNtermEthyl.Checked = True
                Case "diethylC13" : form.chkbxNtermEthyl.Checked = True : form.rdbC13diethyl.Checked = True
                ' Two S atoms on GCGCG remove 2.01565 from the unmodified 395.0933, which gives
                ' 393.0777.
                Case "disulfide" : form.chkBox_Sulfer.Checked = True : form.txb_S_number.Text = "2"
                ' B is priced as the residue named in txbUserResidue plus txbAddMass: 132.0535 +
                ' 87.03203 for S + 79.96633 = 299.0519.
                Case "userMass"
                    form.chbUserDefinedMass.Checked = True
                    form.txbUserResidue.Text = "S"
                    form.txbAddMass.Text = "79.96633"
            End Select
            Assert.Equal(expected, FindMass(form, sequence))
        End Using
    End Sub

    <Fact>
    Sub GlycanCodesAddTheirSugarsAndAttachmentResidue()
        Using form = OpenForm()
            form.RdbMonoisotopicMass.Checked = True
            form.chkBox_Glycan_A.Checked = True
            form.txb_Mannose_A.Text = "3"
            form.txb_Nacetyl_A.Text = "2"
            form.rdb_N_A.Checked = True
            ' Three mannose, two N-acetyl and an N attachment give 132.0535 + 114.04293 + 3 ×
            ' 162.0528 + 2 × 203.0794 = 1138.4136.
            Assert.Equal("1138.4136", FindMass(form, "G?G"))

            form.chkBox_Glycan_B.Checked = True
            form.txb_Fucose_B.Text = "1"
            form.rdb_S_B.Checked = True
            ' Glycan A's settings stay in place. The ~ code adds one fucose on S (146.0579 +
            ' 87.03203), and the extra G adds 57.02146, for a total of 1138.4136 + 290.1114 =
            ' 1428.5250.
            Assert.Equal("1428.5250", FindMass(form, "G?G~G"))
        End Using
    End Sub

    ''' <summary>
    ''' Formula shows an alert box, hides nothing but disables the glycan options, and writes one
    ''' tab-separated row per input line with the formula in column 0 and the sequence in column 2.
    ''' A later Find Mass hides the alert and re-enables the glycan controls.
    ''' </summary>
    <Fact>
    Sub FormulaReportListsEachPeptideLine()
        Using form = OpenForm()
            form.txbSequence.Text = "PEPTIDE" & vbCrLf & "GG"
            Dim shown = Messages(Sub() form.btnFormula.PerformClick())
            ' Equal on the whole list proves that exactly one box appeared.
            Assert.Equal({"Average Value Alert: Average values will be displayed, press enter to continue"}, shown)
            Assert.True(form.txbAlert.Visible)
            Assert.False(form.chkBox_Glycan_A.Enabled)
            Dim rows = form.txbIons.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(2, rows.Length)
            Assert.Equal("C34H53N7O15", rows(0).Split(CChar(vbTab))(0).Trim())
            Assert.Equal("PEPTIDE", rows(0).Split(CChar(vbTab))(2))
            Assert.Equal("C4H8N2O3", rows(1).Split(CChar(vbTab))(0).Trim())
            Assert.Equal("GG", rows(1).Split(CChar(vbTab))(2))

            form.btnFindMass.PerformClick()
            Assert.False(form.txbAlert.Visible)
            Assert.True(form.chkBox_Glycan_A.Enabled)
        End Using
    End Sub

End Class
