''' <summary>
''' The help menus and the option controls that keep the form consistent.
''' </summary>
Public Class MenuAndOptionTests

    ''' <summary>
    ''' Assert.Single proves each help item shows exactly one box, which Messages then closes.
    ''' </summary>
    <Fact>
    Sub AboutMenuShowsInstructionsAndAuthor()
        Using form = OpenForm()
            Dim shown = Messages(Sub() form.InstructionsForUseToolStripMenuItem.PerformClick())
            Assert.Single(shown)
            Assert.StartsWith("Instructions for PELSALIO Mass Calculator: Paste or type protein/peptide sequence", shown(0))
            shown = Messages(Sub() form.AuthorToolStripMenuItem.PerformClick())
            Assert.Single(shown)
            Assert.Contains("Written by", shown(0))
            Assert.Equal(28, form.ToolStripMenuResidueCode.DropDownItems.Count)
            Assert.Equal(32, form.ToolStripMenuResidueFormula.DropDownItems.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Checking either box unchecks the other, so the two labellings never combine through these
    ''' controls.
    ''' </summary>
    <Fact>
    Sub N15AndHeavyArginineLysineExcludeEachOther()
        Using form = OpenForm()
            form.ckbN15.Checked = True
            form.chbRandK.Checked = True
            Assert.False(form.ckbN15.Checked)
            form.ckbN15.Checked = True
            Assert.False(form.chbRandK.Checked)
        End Using
    End Sub

    <Fact>
    Sub CheckBoxesEnableTheirInputs()
        Using form = OpenForm()
            ' Checking glycan A fills the sugar counts with 0, and the test samples the first and
            ' last of them. Unchecking empties and disables them again.
            form.chkBox_Glycan_A.Checked = True
            Assert.True(form.grBox_NST_A.Enabled)
            Assert.Equal("0", form.txb_Mannose_A.Text)
            Assert.Equal("0", form.txb_Neu5Gc_a.Text)
            form.chkBox_Glycan_A.Checked = False
            Assert.Equal("", form.txb_Mannose_A.Text)
            Assert.False(form.txb_Mannose_A.Enabled)

            form.chbUserDefinedMass.Checked = True
            Assert.True(form.txbAddMass.Enabled And form.txbUserResidue.Enabled)
            form.chkBox_Sulfer.Checked = True
            Assert.True(form.txb_S_number.Enabled)
            ' The diethyl radio buttons follow the ethyl checkbox both on and off.
            form.chkbxNtermEthyl.Checked = True
            Assert.True(form.rdbC12diethyl.Enabled And form.rdbC13diethyl.Enabled)
            form.chkbxNtermEthyl.Checked = False
            Assert.False(form.rdbC13diethyl.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Editing the sequence wipes the mass, m/z and ions boxes, so the GG results are not left
    ''' beside the new input GGA.
    ''' </summary>
    <Fact>
    Sub ChangedInputClearsTheResults()
        Using form = OpenForm()
            form.RdbMonoisotopicMass.Checked = True
            FindMass(form, "GG")
            Assert.NotEqual("", form.txbIons.Text)
            form.txbSequence.Text = "GGA"
            Assert.Equal("", form.txbMass.Text)
            Assert.Equal("", form.txbmz3.Text)
            Assert.Equal("", form.txbIons.Text)
        End Using
    End Sub

End Class
