''' <summary>
''' Does the CAD program's part for the add-in, on the stand-in in stubs/: connects it, opens the
''' parts named on the command line, shows the task pane until its window is closed, then closes
''' the parts and disconnects it.
''' </summary>
Module Exemplo

    Sub Main(ByVal args As String())
        Dim app As New SldWorks.SldWorks
        Dim addin As New ZenreFen.SwAddin
        addin.ConnectToSW(app, 0)
        For Each caminho As String In args
            app.OpenDoc(caminho)
        Next
        Application.Run(Application.OpenForms(0))
        For Each caminho As String In args
            app.CloseDoc(caminho)
        Next
        addin.DisconnectFromSW()
    End Sub
End Module
