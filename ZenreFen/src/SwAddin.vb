Imports System.Runtime.InteropServices
Imports Microsoft.Win32

''' <summary>
''' The add-in's start: the CAD program creates it and calls it through SWPublished.SwAddin. It
''' shows the support pane in a task pane and keeps a handler for each part document that loads.
''' </summary>
<Guid("5df28adf-c0f2-4c98-a1d8-e57b527cccfb")> _
Public Class SwAddin
    Implements SWPublished.SwAddin

    ' The CAD program loads the add-ins listed under this key, one subkey per add-in Guid.
    Private Const ChaveAddins As String = "SOFTWARE\SolidWorks\Addins\{"

    WithEvents iSwApp As SldWorks.SldWorks
    Private iTaskpane As SldWorks.TaskpaneView
    ''' <summary>
    ''' The handler of each open part, by document.
    ''' </summary>
    Public ReadOnly openDocs As New Hashtable

    Public Function ConnectToSW(ByVal ThisSW As Object, ByVal Cookie As Integer) As Boolean Implements SWPublished.SwAddin.ConnectToSW
        iSwApp = ThisSW
        Dim info As New ApplicationServices.AssemblyInfo(Me.GetType.Assembly)
        iTaskpane = iSwApp.CreateTaskpaneView2("", info.Title)
        ' The control is registered by the installer with regasm /codebase.
        Dim painel As TelleVex.TelleVex = iTaskpane.AddControl("TelleVex.TelleVex", "")
        painel.Url = My.Settings.Url
        painel.UrlHome = My.Settings.UrlHome
        painel.CaminhoAbout = My.Settings.CaminhoAbout
        painel.Titulo = info.Title
        painel.Sobre = "Versão " & info.Version.ToString
        painel.NavegaInicio()
        Return True
    End Function

    Public Function DisconnectFromSW() As Boolean Implements SWPublished.SwAddin.DisconnectFromSW
        For Each handler As DocumentEventHandler In New ArrayList(openDocs.Values)
            handler.DetachEventHandlers()
        Next
        iTaskpane.DeleteView()
        iSwApp = Nothing
        Return True
    End Function

    Private Function iSwApp_DocumentLoadNotify2(ByVal docTitle As String, ByVal docPath As String) As Integer Handles iSwApp.DocumentLoadNotify2
        Dim modDoc As Object = iSwApp.ActiveDoc
        If TypeOf modDoc Is SldWorks.PartDoc AndAlso Not openDocs.Contains(modDoc) Then
            Dim handler As New PartEventHandler
            handler.Init(iSwApp, Me, modDoc)
            openDocs.Add(modDoc, handler)
        End If
        Return 0
    End Function

    <ComRegisterFunction()> _
    Public Shared Sub RegisterFunction(ByVal t As Type)
        Dim chave As RegistryKey = Registry.LocalMachine.CreateSubKey(ChaveAddins & t.GUID.ToString & "}")
        chave.SetValue(Nothing, 0)
        chave.SetValue("Title", "ZenreFen")
        chave.SetValue("Description", "Suporte Companhia Exemplo")
        chave.Close()
    End Sub

    <ComUnregisterFunction()> _
    Public Shared Sub UnregisterFunction(ByVal t As Type)
        Registry.LocalMachine.DeleteSubKey(ChaveAddins & t.GUID.ToString & "}", False)
    End Sub
End Class
