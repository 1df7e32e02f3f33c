Imports Microsoft.Win32
Imports NUnit.Framework

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ZenreFenTests

    <Test>
    Public Sub ConnectToSWMostraOPainelEDisconnectFromSWOApaga()
        Dim addin As New ZenreFen.SwAddin
        Assert.IsTrue(addin.ConnectToSW(New SldWorks.SldWorks, 0))
        ' AddControl shows the task pane window during ConnectToSW, so it is the newest open form,
        ' and the panel is its only control.
        Dim janela As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        Dim painel As TelleVex.TelleVex = janela.Controls(0)
        ' The title comes from the assembly title, and the other three values come from the
        ' project settings.
        Assert.AreEqual({"http://www.exemplo.example", "http://www.exemplo.example", "", "ZenreFen"},
                        {painel.Url, painel.UrlHome, painel.CaminhoAbout, painel.Titulo})
        StringAssert.StartsWith("Versão ", painel.Sobre)
        Assert.IsTrue(janela.Visible)
        addin.DisconnectFromSW()
        ' DisconnectFromSW calls DeleteView, which disposes the window.
        Assert.IsTrue(janela.IsDisposed)
    End Sub

    <Test>
    Public Sub PecaAbertaGanhaHandlerQueSaiAoFechar()
        Dim app As New SldWorks.SldWorks
        Dim addin As New ZenreFen.SwAddin
        addin.ConnectToSW(app, 0)
        Dim peca As SldWorks.ModelDoc2 = app.OpenDoc("peca1.sldprt")
        ' Each OpenDoc makes its part the active document before raising DocumentLoadNotify2, so
        ' the handler reads the right part and each part gets its own entry.
        app.OpenDoc("peca2.sldprt")
        Assert.IsInstanceOf(Of ZenreFen.PartEventHandler)(addin.openDocs(peca))
        Assert.AreEqual(2, addin.openDocs.Count)
        ' CloseDoc raises the part's DestroyNotify, after which its entry must be gone.
        app.CloseDoc("peca1.sldprt")
        Assert.IsFalse(addin.openDocs.Contains(peca))
        addin.DisconnectFromSW()
        ' DisconnectFromSW detaches the remaining handler over a copy of the values, so removing
        ' entries does not break its loop.
        Assert.AreEqual(0, addin.openDocs.Count)
    End Sub

    <Test>
    Public Sub RegistroEscreveERemoveAChaveDoAddin()
        Dim chave As String = "SOFTWARE\SolidWorks\Addins\{" & GetType(ZenreFen.SwAddin).GUID.ToString & "}"
        ZenreFen.SwAddin.RegisterFunction(GetType(ZenreFen.SwAddin))
        Assert.AreEqual("ZenreFen", Registry.LocalMachine.OpenSubKey(chave).GetValue("Title"))
        ZenreFen.SwAddin.UnregisterFunction(GetType(ZenreFen.SwAddin))
        ' UnregisterFunction passes False to DeleteSubKey, so a missing key does not throw.
        Assert.IsNull(Registry.LocalMachine.OpenSubKey(chave))
    End Sub
End Class
