Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the main window as the program does and dismisses the message boxes it shows.
''' </summary>
Friend Module FormDriver

    Function OpenForm() As MivaLia._3.TemplateMassCalc1
        Dim form As New MivaLia._3.TemplateMassCalc1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Types the sequence, clicks --Find Mass-- and returns the mass shown.
    ''' </summary>
    Function FindMass(form As MivaLia._3.TemplateMassCalc1, sequence As String) As String
        form.txbSequence.Text = sequence
        form.btnFindMass.PerformClick()
        Return form.txbMass.Text.Trim()
    End Function

    ''' <summary>
    ''' Runs the action and returns "caption: text" of each message box it showed, closing each.
    ''' </summary>
    Function Messages(action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = "MessageBoxForm" Then
                        Dim text = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                        seen.Add(open.Text & ": " & CStr(text))
                        open.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

End Module
