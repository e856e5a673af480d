<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the main window as the program does.
''' </summary>
Friend Module FormDriver

    Function OpenForm() As MivaLia._3.TemplateMassCalc1
        Dim form As New MivaLia._3.TemplateMassCalc1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

End Module
