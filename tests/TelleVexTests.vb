Imports NUnit.Framework

''' <summary>
''' Windows Forms windows and COM-created controls are built in these tests, so they run on a
''' single-threaded apartment thread.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class TelleVexTests

    <Test>
    Public Sub PainelAbreComBotoesAcimaDoNavegador()
        Using janela As New Form, painel As New TelleVex.TelleVex
            janela.Controls.Add(painel)
            ' The window is shown first so the panel's controls get handles and their layout
            ' before any positions are read.
            janela.Show()
            Dim navegador As Control = painel.Controls("wb1")
            For Each nome In {"back", "forward", "home", "zoom_in", "zoom_out", "about", "team_viewer"}
                Assert.IsNotNull(painel.Controls(nome).BackgroundImage, nome)
                ' Each named button must have an image and sit wholly above the control named wb1,
                ' with its bottom edge at or above that control's top.
                Assert.That(navegador.Top, [Is].GreaterThanOrEqualTo(painel.Controls(nome).Bottom), nome)
            Next
            Assert.IsFalse(painel.Controls("ProgressBar1").Visible)
            painel.Size = New Size(400, 700)
            ' Once the panel is 400 by 700, wb1 must fill everything below its top. For a top of
            ' 40, its bounds are (0, 40, 400, 660).
            Assert.AreEqual(New Rectangle(0, navegador.Top, 400, 700 - navegador.Top), navegador.Bounds)
        End Using
    End Sub

    <Test>
    Public Sub SobreMostraTituloTextoEImagemMesmoSemArquivo()
        Dim imagem As String = IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "sobre.png")
        Using bmp As New Bitmap(20, 10)
            bmp.Save(imagem)
        End Using
        ' The second pass uses a path that does not exist. The form must still open and hold some
        ' image, but not the 20 by 10 one.
        For Each caminho In {imagem, imagem & ".falta"}
            Using sobre As New TelleVex.frmAbout("Título", "Versão 1", caminho)
                Assert.AreEqual("Título", sobre.Text)
                Assert.AreEqual("Versão 1", sobre.lbsobre.Text)
                Dim img As PictureBox = sobre.Controls("img")
                Assert.AreEqual(caminho = imagem, img.Image.Size = New Size(20, 10))
            End Using
        Next
    End Sub
End Class
