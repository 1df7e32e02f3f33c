''' <summary>
''' Base of the handler that the add-in keeps for each open document, in its openDocs table.
''' </summary>
Public MustInherit Class DocumentEventHandler

    Protected userAddin As SwAddin
    Protected iDocument As SldWorks.ModelDoc2
    Protected iSwApp As SldWorks.SldWorks

    Public MustOverride Function Init(ByVal sw As SldWorks.SldWorks, ByVal addin As SwAddin, ByVal model As SldWorks.ModelDoc2) As Boolean

    ''' <summary>
    ''' Has the add-in drop this document's handler.
    ''' </summary>
    Public Sub DetachEventHandlers()
        userAddin.openDocs.Remove(iDocument)
    End Sub
End Class
