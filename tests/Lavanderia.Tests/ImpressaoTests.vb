Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Imprimir prints the receipt on the default printer, here the cups-pdf queue that writes each
''' job as a new PDF under $HOME/PDF (README); Visualizar shows the same page in the print preview.
''' </summary>
Public Class ImpressaoTests
    Inherits FormTest

    ''' <summary>
    ''' Folder where the cups-pdf queue drops each printed job; the tests only compare the PDF files
    ''' in it before and after printing.
    ''' </summary>
    Private Shared ReadOnly PastaPdf As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Private Shared Function Pdfs() As String()
        ' A missing folder counts as no PDFs, so a count taken before any job has been printed is
        ' zero rather than an error.
        Return If(Directory.Exists(PastaPdf), Directory.GetFiles(PastaPdf, "*.pdf"), New String() {})
    End Function

    ''' <summary>
    ''' Opens the preview and returns the page that it shows, as PNG bytes.
    ''' </summary>
    Private Function Visualizar() As Byte()
        Dim pagina As Byte() = Nothing
        ' The action runs inside the preview dialog's message loop while the page is on screen,
        ' and Dialogos closes the dialog once it returns.
        Clicar(Janela.btnVisualizar, CType(Sub(f As Form)
                                               ' Under Mono, page_infos is the preview control's
                                               ' private array of rendered pages; entry 0 is the
                                               ' first page, saved as PNG so two previews can be
                                               ' compared byte by byte.
                                               Dim paginas As FieldInfo = GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance)
                                               Using png As New MemoryStream
                                                   CType(paginas.GetValue(Janela.prntVisualizarDialog.PrintPreviewControl), PreviewPageInfo())(0).Image.Save(png, Imaging.ImageFormat.Png)
                                                   pagina = png.ToArray()
                                               End Using
                                           End Sub, Action(Of Form)))
        Return pagina
    End Function

    <Fact>
    Public Sub ImprimirPedeONumeroEImprimeSoComOk()
        Janela.txtNumeroOS.Text = ""
        Assert.Equal({"Informe o número da ordem de serviço a imprimir."}, Clicar(Janela.btnImprimir))

        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        Janela.txtNomeCliente.Text = "Maria"
        Dim antes As String() = Pdfs()
        Assert.Single(Clicar(Janela.btnImprimir, DialogResult.Cancel))
        Assert.Single(Clicar(Janela.btnImprimir, DialogResult.OK))
        Dim limite As Date = Date.Now.AddSeconds(60)
        ' Polls every 250 ms, for at most 60 seconds, until the queue writes a new file.
        Do While Pdfs().Length = antes.Length AndAlso Date.Now < limite
            Threading.Thread.Sleep(250)
        Loop
        ' The extra wait lets a second file appear if there is one, so the Single check below also
        ' shows that the cancelled print dialog printed nothing.
        Threading.Thread.Sleep(2000)
        Assert.Single(Pdfs().Except(antes))
    End Sub

    <Fact>
    Public Sub VisualizarPedeONumeroEMostraAPaginaDosCampos()
        Janela.txtNumeroOS.Text = ""
        Assert.Equal({"Informe o númeo da ordem de serviço a visualizar."}, Clicar(Janela.btnVisualizar))

        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        Janela.txtNomeCliente.Text = "Maria"
        Dim primeira As Byte() = Visualizar()
        ' Two previews of the same fields give identical bytes, so the difference after the name
        ' changes comes from the name.
        Assert.Equal(primeira, Visualizar())
        Janela.txtNomeCliente.Text = "João"
        Assert.NotEqual(primeira, Visualizar())
    End Sub

End Class
