''' <summary>
''' The error paths of SanitizeSequence and InputFieldErrorCheck: each shows its message and
''' leaves no result.
''' </summary>
Public Class InputCheckTests

    ''' <summary>
    ''' Each row gives a sequence, an option to switch on with its entry text, and a fragment of the
    ''' expected message. Rows cover missing or digit-only sequences, the B, ? and ~ codes without
    ''' their options, options whose code is absent, non-numeric entries, an S count of 2 for GCG's
    ''' single cysteine, and alkylation on a sequence with no C.
    ''' </summary>
    <Theory>
    <InlineData("", "", "", "Sequence is Missing: Please enter sequence into Sequence Box.")>
    <InlineData("123", "", "", "Sequence is Missing: Please enter valid residue codes")>
    <InlineData("GGGG,AA", "", "", "Error:  Unknown residue code.: Check for invalid residue code")>
    <InlineData("G^G", "", "", "The ^ symbol may be applied only at N-terminus")>
    <InlineData("GGG", "pyroglutamate", "", "only be selected with Q or E as N-terminus")>
    <InlineData("GBG", "", "", ": Invalid residue code: B")>
    <InlineData("G?G", "", "", ": Invalid residue code: ?")>
    <InlineData("G~G", "", "", ": Invalid residue code: ~")>
    <InlineData("GG", "userMass", "10", "Your sequence does not have a B residue code")>
    <InlineData("GBG", "userMass", "", "Please enter user assigned mass.")>
    <InlineData("GBG", "userMass", "ten", "Please enter numbers only for B code masses.")>
    <InlineData("GG", "glycan", "0", "Your sequence does not have a ? residue code")>
    <InlineData("G?G", "glycan", "x", "Please only enter numbers in the glycan residue input fields.")>
    <InlineData("GCG", "disulfide", "", "Please enter number of Sulfer atoms")>
    <InlineData("GCG", "disulfide", "one", "Please only enter numbers.")>
    <InlineData("GCG", "disulfide", "2", "Too many S specified")>
    <InlineData("GG", "disulfide", "0", "Please uncheck the Sulfer option")>
    <InlineData("GG", "alkylation", "", "Carboxyamidomethyl cysteine option is not available")>
    Sub RejectedInputShowsItsMessageAndNoResult(sequence As String, opt As String, value As String, expected As String)
        Using form = OpenForm()
            form.txbSequence.Text = sequence
            ' An empty or unmatched option leaves every checkbox off, so only the sequence is
            ' checked.
            Select Case opt
                Case "pyroglutamate" : form.chkPyroGlutamate.Checked = True
                Case "userMass" : form.chbUserDefinedMass.Checked = True : form.txbAddMass.Text = value
                Case "glycan" : form.chkBox_Glycan_A.Checked = True : form.txb_Mannose_A.Text = value
                Case "disulfide" : form.chkBox_Sulfer.Checked = True : form.txb_S_number.Text = value
                Case "alkylation" : form.ckbAlkCysteine.Checked = True
            End Select
            ' Messages closes each box as it opens; without it, the modal box would block
            ' PerformClick and the test would never return.
            Dim shown = Messages(Sub() form.btnFindMass.PerformClick())
            ' The assertion uses Contains rather than Equal because each entry carries the box
            ' caption before its text and a click may show several boxes.
            Assert.Contains(shown, Function(m) m.Contains(expected))
            ' The mass, first m/z and ions boxes must stay empty, which shows that the click
            ' stopped before any calculation.
            Assert.Equal("", form.txbMass.Text)
            Assert.Equal("", form.txbmz1.Text)
            Assert.Equal("", form.txbIons.Text)
        End Using
    End Sub

End Class
