Namespace My

    ''' <summary>
    ''' The start: the compiler's My.Application runs this project's main window.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MivaLia._3.TemplateMassCalc1
        End Sub

    End Class

End Namespace
