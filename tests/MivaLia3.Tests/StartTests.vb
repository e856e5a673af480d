''' <summary>
''' Opens the main window and checks its startup state: average mass with the PELSALIO table, a
''' parseable date in the status bar, and a loaded picture.
''' </summary>
Public Class StartTests

    <Fact>
    Sub MainWindowOpensWithAverageMassAndPelsalioTable()
        Using form = OpenForm()
            Assert.True(form.RdbAverageMass.Checked)
            Assert.True(form.rdb_PELSALIO_element.Checked)
            Assert.True(Date.TryParse(form.ToolStripStatusLabel2.Text, Nothing))
            Assert.NotNull(form.PictureBox1.Image)
        End Using
    End Sub

End Class
