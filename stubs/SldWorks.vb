' Stand-in for the CAD program, which is not rebuilt here: only the application, document and
' task pane members that the add-in and the example call.
Namespace SldWorks

    Public Class SldWorks

        Public Event DocumentLoadNotify2(ByVal docTitle As String, ByVal docPath As String)

        Private documentos As New List(Of ModelDoc2)

        Public ReadOnly Property ActiveDoc As Object

        Public Function CreateTaskpaneView2(ByVal Bitmap As String, ByVal ToolTip As String) As TaskpaneView
            Return New TaskpaneView(ToolTip)
        End Function

        ''' <summary>
        ''' Opens a part: it becomes the active document, then DocumentLoadNotify2 is raised.
        ''' </summary>
        Public Function OpenDoc(ByVal FileName As String) As ModelDoc2
            Dim doc As New PartDoc With {.caminho = FileName}
            documentos.Add(doc)
            _ActiveDoc = doc
            RaiseEvent DocumentLoadNotify2(IO.Path.GetFileName(FileName), FileName)
            Return doc
        End Function

        ''' <summary>
        ''' Closes every open document with this path, raising its DestroyNotify.
        ''' </summary>
        Public Sub CloseDoc(ByVal Name As String)
            For Each doc As PartDoc In documentos.FindAll(Function(d) d.caminho = Name)
                documentos.Remove(doc)
                If doc Is _ActiveDoc Then _ActiveDoc = documentos.LastOrDefault
                doc.Destroi()
            Next
        End Sub
    End Class

    Public Class ModelDoc2
        Friend caminho As String
    End Class

    Public Class PartDoc
        Inherits ModelDoc2

        Public Event DestroyNotify()
        Public Event NewSelectionNotify()

        Friend Sub Destroi()
            RaiseEvent DestroyNotify()
        End Sub
    End Class

    ''' <summary>
    ''' A task pane, shown here in a window of its own.
    ''' </summary>
    Public Class TaskpaneView

        Private janela As New Form

        Friend Sub New(ByVal titulo As String)
            janela.Text = titulo
        End Sub

        ''' <summary>
        ''' Creates the control registered under ProgId and shows it filling the window.
        ''' </summary>
        Public Function AddControl(ByVal ProgId As String, ByVal LicenseKey As String) As Object
            Dim controle As Control = CreateObject(ProgId)
            janela.ClientSize = controle.Size
            controle.Dock = DockStyle.Fill
            janela.Controls.Add(controle)
            janela.Show()
            Return controle
        End Function

        Public Function DeleteView() As Boolean
            janela.Dispose()
            Return True
        End Function
    End Class
End Namespace

Namespace SWPublished

    ''' <summary>
    ''' What the CAD program calls on an add-in when it loads and unloads it.
    ''' </summary>
    Public Interface SwAddin
        Function ConnectToSW(ByVal ThisSW As Object, ByVal Cookie As Integer) As Boolean
        Function DisconnectFromSW() As Boolean
    End Interface
End Namespace
