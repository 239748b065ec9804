''' <summary>
''' The start, Limpar and Encerrar.
''' </summary>
Public Class ProgramaTests
    Inherits FormTest

    <Fact>
    Public Sub OInicioAbreForm1ComTituloEImagens()
        Dim principal As Form = Nothing, titulo As String = Nothing, imagem As Image = Nothing, icone As Icon = Nothing
        ' Created before Main, so its snapshot of open forms already holds the test's Janela and
        ' only the form that Main shows is caught; the action records that form, and closing it
        ' ends Main.
        Using New Dialogos({CType(Sub(f As Form)
                                      principal = f
                                      titulo = f.Text
                                      imagem = CType(f, Lavanderia.Form1).PictureBox1.Image
                                      icone = CType(f, Lavanderia.Form1).prntVisualizarDialog.Icon
                                  End Sub, Action(Of Form))})
            ' Runs the real start-up, which blocks in its message loop until Dialogos closes the
            ' main form.
            Lavanderia.My.MyApplication.Main(New String() {})
        End Using
        Assert.IsType(Of Lavanderia.Form1)(principal)
        Assert.Equal("Lavanderia Lanvevio", titulo)
        Assert.NotNull(imagem)
        Assert.NotNull(icone)
    End Sub

    <Fact>
    Public Sub LimparPerguntaERepoeOsValoresPadrao()
        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        Janela.dtpHoraEntrega.Value = Date.Today.AddHours(10)
        Janela.txtNomeCliente.Text = "Maria"
        Janela.txtTelefone.Text = "5555-1234"
        Janela.txtPreco1.Text = "6,00"
        Janela.txtQtd2.Text = "2"

        ' No leaves every typed value in place.
        Assert.Equal({"Esta operação vai limpar todos os valores informados. Confirma ?"}, Clicar(Janela.btnLimpar, DialogResult.No))
        Assert.Equal("Maria", Janela.txtNomeCliente.Text)
        Assert.Equal("6,00", Janela.txtPreco1.Text)

        ' Yes empties the customer fields and restores the default prices, quantities, discount
        ' and number 1000.
        Clicar(Janela.btnLimpar, DialogResult.Yes)
        Assert.Equal("", Janela.txtNomeCliente.Text)
        Assert.Equal("", Janela.txtTelefone.Text)
        Assert.Equal({"5,25", "7,95", "0", "0", "1,00", "1000"},
                     {Janela.txtPreco1.Text, Janela.txtPreco2.Text, Janela.txtQtd1.Text, Janela.txtQtd2.Text, Janela.txtDesconto.Text, Janela.txtNumeroOS.Text})

        Janela.dtpHoraEntrega.Value = Date.Today.AddHours(10)
        ' After Limpar no order is under way, so Salvar refuses even with a drop-off time set and
        ' writes no file.
        Assert.Equal({"Informe o numero da ordem de serviço e/ou crie uma nova ordem de serviço."}, Clicar(Janela.btnSalvar))
        Assert.Empty(Directory.GetFiles(PastaOrdens))
    End Sub

    <Fact>
    Public Sub EncerrarPerguntaDeNovoEnquantoAOrdemNaoFoiSalva()
        Assert.Equal({"Deseja encerrar a aplicação ? "}, Clicar(Janela.btnEncerrar, DialogResult.No))
        ' While the order is unsaved, Yes to the first question brings a second one, and No to
        ' that keeps the window open.
        Assert.Equal({"Deseja encerrar a aplicação ? ", "A ordem de serviço atual NÃO FOI SALVA." & vbNewLine & "Deseja sair SEM SALVAR a ordem ? "},
                     Clicar(Janela.btnEncerrar, DialogResult.Yes, DialogResult.No))
        Assert.True(Janela.Visible)
    End Sub

End Class
