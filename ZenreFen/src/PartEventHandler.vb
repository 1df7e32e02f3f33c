''' <summary>
''' Connects a part document's events to this handler: Init stores the application, add-in and
''' model, and the part's destroy notification detaches the event handlers.
''' </summary>
Public Class PartEventHandler
    Inherits DocumentEventHandler

    WithEvents iPart As SldWorks.PartDoc

    Public Overrides Function Init(ByVal sw As SldWorks.SldWorks, ByVal addin As SwAddin, ByVal model As SldWorks.ModelDoc2) As Boolean
        userAddin = addin
        iPart = model
        ' Both fields now hold the same model object.
        iDocument = iPart
        iSwApp = sw
    End Function
    Public Function PartDoc_DestroyNotify() As Integer Handles iPart.DestroyNotify
        DetachEventHandlers()
    End Function
    Public Function PartDoc_NewSelectionNotify() As Integer Handles iPart.NewSelectionNotify

    End Function
End Class
