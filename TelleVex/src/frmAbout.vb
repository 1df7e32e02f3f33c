' An about dialog whose constructor sets the window title, a label's text and an image loaded from
' a path or URL, ignoring any error so the form still opens. The OK button and the Escape key both
' close it, and clicking the link label opens whatever its text names.
Imports System.Math

Public Class frmAbout

    Public Sub New(ByVal titulo As String, ByVal texto As String, ByVal caminhoImagem As String)
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Text = titulo
            lbsobre.Text = texto
            img.ImageLocation = caminhoImagem
            ' Load fetches the image at once; a bad location throws to the empty Catch, after the
            ' title and text are already set.
            img.Load()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    Private Sub CenterPictureBox(ByVal picBox As PictureBox)
        Dim bmp As Bitmap = CType(picBox.Image, Bitmap)
        If bmp Is Nothing Then Exit Sub
        ' Centers by the bitmap's size rather than the PictureBox's own, e.g. a 400-wide client
        ' area and a 100-wide bitmap give x = 150.
        picBox.Location = New Point(Round((picBox.Parent.ClientSize.Width / 2) - (bmp.Width / 2)), Round((picBox.Parent.ClientSize.Height / 2) - (bmp.Height / 2)))
        picBox.Refresh()
    End Sub

    Private Sub frmAbout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub llk_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llk.LinkClicked
        Try
            ' The label text goes unchanged to Process.Start, so it must be something the shell
            ' can open; failures are ignored.
            System.Diagnostics.Process.Start(llk.Text)
        Catch
        End Try
    End Sub

End Class
