' Hosts the wb1 web browser with a toolbar for back, forward, home, zoom, about and launching a
' remote-support program. Callers set Url, UrlHome, Titulo, Sobre and CaminhoAbout, then call
' NavegaInicio to load the first page. Exceptions and the browser's own navigation-error page are
' replaced with inline HTML that shows support text. Zoom is tracked in mZoom and sent to the
' underlying ActiveX browser. Every button tooltip goes through the single TT1, and progress
' events show or hide the progress bar and the waiting label.
Imports System.IO
Imports System
Imports System.Linq
Imports System.Windows.Forms
Imports System.Windows.Forms.WebBrowser
Imports System.Reflection
Imports Microsoft.VisualBasic.FileIO.FileSystem

Public Class TelleVex

    ''' <summary>
    ''' This enum's value is the command ID that PerformZoom passes to ExecWB.
    ''' </summary>
    Public Enum Exec As Integer
        OLECMDID_OPTICAL_ZOOM = 63
    End Enum

    ''' <summary>
    ''' Of these options, only OLECMDEXECOPT_PROMPTUSER is used, in PerformZoom.
    ''' </summary>
    Private Enum execOpt As Integer
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    ''' <summary>
    ''' The ActiveX instance is held as Object, so ExecWB is bound late at run time, which needs
    ''' Option Strict Off. Value is a zoom percent. Any failure shows a message box rather than the
    ''' inline error page.
    ''' </summary>
    Public Sub PerformZoom(ByVal Value As Integer)
        Try
            Dim oWB As Object = wb1.ActiveXInstance
            oWB.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, execOpt.OLECMDEXECOPT_PROMPTUSER, Value, IntPtr.Zero)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Url is read only by NavegaInicio and UrlHome only by the home button. Both stay empty until
    ''' the caller sets them.
    ''' </summary>
    Public Url As String = ""
    Public UrlHome As String = ""
    ''' <summary>
    ''' These three values are passed to frmAbout, and Sobre is also the about button's tooltip
    ''' text.
    ''' </summary>
    Public CaminhoAbout As String = ""
    Public Titulo As String = ""
    Public Sobre As String = ""
    Private mEmail As String = "mailto:suporte@exemplo.example?subject=SolidWorks"
    Private mErroTag As String = "<Title>Erro de Navegação</Title><body><font face=""verdana"">Não foi possível conectar aos servidores da Exemplo. Por favor verifique com seu departamento de TI se o site exemplo.example tem acesso liberado, em caso de dúvida entre em contato com nosso Suporte.<br /><br />51 5550-0100<br /><a href=""mailto:suporte@exemplo.example?Subject=Suporte SolidWorks"">Suporte@exemplo.example</a>.</body>"
    ''' <summary>
    ''' An exception message is placed between mErroTagInicio and mErroTagFim, so the page shows the
    ''' error text followed by the standard support text.
    ''' </summary>
    Private mErroTagInicio As String = "<Title>Erro de Navegação</Title><body>"
    Private mErroTagFim As String = "Não foi possível conectar aos servidores da Exemplo. Por favor verifique com seu departamento de TI se o site exemplo.example tem acesso liberado, em caso de dúvida entre em contato com nosso Suporte.<br /><br />51 5550-0100<br /><a href=""mailto:suporte@exemplo.example?Subject=Suporte SolidWorks"">Suporte@exemplo.example</a></body>"
    Private mErroTagIE As String = "<Title>Erro</Title><body><font face=""verdana"">A versão do Internet Explorer não é compatível com este suplemento. Por favor instale a versão 11.</font></body>"

    ''' <summary>
    ''' This stylesheet reference is already upper-case, matching the upper-cased page text that
    ''' wb1_Navigated searches.
    ''' </summary>
    Private mErrSnippet As String = "HREF=""NEWERRORPAGETEMPLATE.CSS"""
    ''' <summary>
    ''' This is the requested zoom percent, starting at 100. Only the zoom buttons change it, and it
    ''' is never read back from the browser.
    ''' </summary>
    Private mZoom As Integer = 100
    Private mTempoTip As Integer = 2000

    Private Sub TelleVex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' AutomaticDelay is set first because setting it also recalculates ReshowDelay and
            ' InitialDelay. The next two lines then override them, so all three end at 2000 ms.
            TT1.AutomaticDelay = mTempoTip
            TT1.ReshowDelay = mTempoTip
            TT1.InitialDelay = mTempoTip
            TT1.ShowAlways = False

            'Esconde barra de progresso
            ProgressBar1.Hide()
        Catch ex As Exception
            ' Load failures are shown inside the browser, wrapped in the error-page prefix and
            ' suffix.
            wb1.DocumentText = mErroTagInicio & ex.Message & mErroTagFim
        End Try

    End Sub

    ''' <summary>
    ''' Navigate returns before the page loads, so only exceptions raised at once are caught here.
    ''' Error pages reached later are handled in wb1_Navigated. The tooltip setup from Load is
    ''' repeated here.
    ''' </summary>
    Public Sub NavegaInicio()
        Try
            wb1.Navigate(Url)

            TT1.AutomaticDelay = mTempoTip
            TT1.ReshowDelay = mTempoTip
            TT1.InitialDelay = mTempoTip
            TT1.ShowAlways = False

            'Esconde barra de progresso
            ProgressBar1.Hide()
        Catch ex As Exception
            wb1.DocumentText = mErroTagInicio & ex.Message & mErroTagFim
        End Try
    End Sub

    Private Sub back_MouseHover(sender As Object, e As EventArgs) Handles back.MouseHover
        TT1.ToolTipTitle = "Voltar"
        TT1.SetToolTip(back, "página")
    End Sub

    Private Sub forward_MouseHover(sender As Object, e As EventArgs) Handles forward.MouseHover
        TT1.ToolTipTitle = "Avançar"
        TT1.SetToolTip(forward, "página")
    End Sub

    Private Sub back_Click(sender As Object, e As EventArgs) Handles back.Click
        Try
            ' GoBack does nothing useful without history. Any exception is ignored, so the click
            ' simply has no effect.
            wb1.GoBack()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub forward_Click(sender As Object, e As EventArgs) Handles forward.Click
        Try
            wb1.GoForward()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub wb1_Navigated(sender As Object, e As WebBrowserNavigatedEventArgs) Handles wb1.Navigated
        ' The page text is upper-cased so the match against the upper-case mErrSnippet ignores case.
        ' mErroTag does not contain the snippet, so the replacement page does not trigger itself
        ' again.
        Dim tDocText As String = wb1.DocumentText.ToUpper
        If tDocText.Contains(mErrSnippet) Then
            wb1.DocumentText = mErroTag
        End If
    End Sub

    Private Sub home_Click(sender As Object, e As EventArgs) Handles home.Click
        Try
            wb1.Navigate(UrlHome)
        Catch ex As Exception
            wb1.DocumentText = mErroTagInicio & ex.Message & mErroTagFim
        End Try
    End Sub

    Private Sub home_MouseHover(sender As Object, e As EventArgs) Handles home.MouseHover
        TT1.ToolTipTitle = "Página Inicial"
        TT1.SetToolTip(home, "www.exemplo.example")
    End Sub

    Private Sub zoom_out_Click(sender As Object, e As EventArgs) Handles zoom_out.MouseClick
        ' The zoom stops at 10 percent, the lowest that OLECMDID_OPTICAL_ZOOM takes. From 100, two
        ' zoom-out clicks request 80 percent.
        If mZoom > 10 Then mZoom -= 10
        PerformZoom(mZoom)

    End Sub

    Private Sub zoom_out_MouseHover(sender As Object, e As EventArgs) Handles zoom_out.MouseHover
        TT1.ToolTipTitle = "Diminuir"
        TT1.SetToolTip(zoom_out, "zoom -")
    End Sub

    Private Sub zoom_in_MouseHover(sender As Object, e As EventArgs) Handles zoom_in.MouseHover
        TT1.ToolTipTitle = "Aumentar"
        TT1.SetToolTip(zoom_in, "zoom +")
    End Sub

    ''' <summary>
    ''' Unlike zoom-out, no limit is checked here. From 100, three clicks request 130 percent.
    ''' </summary>
    Private Sub zoom_in_Click(sender As Object, e As EventArgs) Handles zoom_in.MouseClick
        mZoom += 10
        PerformZoom(mZoom)
    End Sub

    Private Sub about_MouseHover(sender As Object, e As EventArgs) Handles about.MouseHover
        TT1.ToolTipTitle = "Versão"
        TT1.SetToolTip(about, Sobre)
    End Sub

    Private Sub about_Click(sender As Object, e As EventArgs) Handles about.Click
        Try
            ' The dialog is modal, and any exception from creating or showing it is ignored.
            Dim frmSobre As frmAbout = New frmAbout(Titulo, Sobre, CaminhoAbout)

            frmSobre.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maximum is set before Value so the range check below compares against the new limit. The bar
    ''' and the waiting label are hidden again once loading ends.
    ''' </summary>
    Private Sub wb1_ProgressChanged(sender As Object, e As WebBrowserProgressChangedEventArgs) Handles wb1.ProgressChanged
        ProgressBar1.Show()
        aguarde.Visible = True
        ProgressBar1.Maximum = e.MaximumProgress
        ' ProgressBar rejects a Value outside 0 to Maximum, so a negative or oversized progress
        ' skips this assignment.
        If e.CurrentProgress >= 0 AndAlso e.CurrentProgress <= e.MaximumProgress Then
            ProgressBar1.Value = e.CurrentProgress
        End If
        ' The bar is hidden when progress goes negative or reaches the maximum. For example, 50 of
        ' 100 keeps it visible, while 100 of 100 hides it.
        If e.CurrentProgress < 0 OrElse e.CurrentProgress >= e.MaximumProgress Then
            ProgressBar1.Hide()
            aguarde.Visible = False
        End If
    End Sub

    Private Sub team_viewer_Click(sender As Object, e As EventArgs) Handles team_viewer.Click
        ' The executable is looked for in the folder of the running assembly. If the file is
        ' absent, the click does nothing.
        Dim caminho As String = CombinePath(BuscaCaminhoDLL, "Acesso-QUICKSUPPORT_ID.exe")
        If File.Exists(caminho) Then
            Process.Start(caminho)
        End If
    End Sub

    Private Function BuscaCaminhoDLL() As String
        Dim caminho As String = Assembly.GetExecutingAssembly().CodeBase
        caminho = caminho.ToUpper.Replace("FILE:///", "").Replace("/", "\")
        caminho = caminho.Substring(0, caminho.LastIndexOf("\"))
        Return caminho
    End Function

    Private Sub team_viewer_MouseHover(sender As Object, e As EventArgs) Handles team_viewer.MouseHover
        TT1.ToolTipTitle = "Team Viewer cliente"
        TT1.SetToolTip(team_viewer, "Acesso remoto cliente")
    End Sub
End Class
