''' <summary>
''' Nova Ordem numbers the orders from the orders folder, Salvar writes them and Abrir reads them.
''' </summary>
Public Class OrdensTests
    Inherits FormTest

    ''' <summary>
    ''' The 39 values in the order expected as lines of a saved .mac file: dates in the long "D"
    ''' form and times in the short "t" form of the current culture, then price, quantity and
    ''' subtotal for each row, with rows 3 to 7 each led by their garment box.
    ''' </summary>
    Private Function Campos() As String()
        With Janela
            Return {.txtNomeCliente.Text, .txtTelefone.Text, .dtpDataEntrega.Value.ToString("D"), .dtpHoraEntrega.Value.ToString("t"),
                    .dtpDataEsperada.Value.ToString("D"), .dtpHoraEsperada.Value.ToString("t"), .cboEstadoServico.Text,
                    .dtpDataRetirada.Value.ToString("D"), .dtpHoraRetirada.Value.ToString("t"),
                    .txtPreco1.Text, .txtQtd1.Text, .txtSubTotal1.Text, .txtPreco2.Text, .txtQtd2.Text, .txtSubTotal2.Text,
                    .cboItens1.Text, .txtPreco3.Text, .txtQtd3.Text, .txtSubTotal3.Text, .cboItens2.Text, .txtPreco4.Text, .txtQtd4.Text, .txtSubTotal4.Text,
                    .cboItens3.Text, .txtPreco5.Text, .txtQtd5.Text, .txtSubTotal5.Text, .cboItens4.Text, .txtPreco6.Text, .txtQtd6.Text, .txtSubTotal6.Text,
                    .cboItens5.Text, .txtPreco7.Text, .txtQtd7.Text, .txtSubTotal7.Text,
                    .txtValorTotal.Text, .txtDesconto.Text, .txtAcrescimo.Text, .txtValorPagar.Text}
        End With
    End Function

    ''' <summary>
    ''' Nova Ordem, then a customer, a drop-off time and garments, then Salvar.
    ''' </summary>
    Private Function SalvarOrdem(cliente As String, hora As Date) As List(Of String)
        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        Janela.txtNomeCliente.Text = cliente
        Janela.txtTelefone.Text = "5555-1234"
        Janela.dtpHoraEntrega.Value = hora
        ' cboItens3 is the garment of row 5, so the price and quantity typed next count toward the
        ' totals.
        Janela.cboItens3.Text = "Terno"
        ' Digitar moves focus off the box, so the subtotal is recomputed as it is when a user
        ' leaves it.
        Digitar(Janela.txtPreco5, "20,00")
        Digitar(Janela.txtQtd5, "2")
        Return Clicar(Janela.btnSalvar, DialogResult.OK)
    End Function

    <Fact>
    Public Sub NovaOrdemPerguntaEComecaEm1000ComOsValoresPadrao()
        ' The form opens with an order already under way, so Nova Ordem asks first; answering No
        ' keeps number 1001 and price 0,00 as they were.
        Assert.Equal({"Já existe uma nova ordem de serviço em andamento." & vbNewLine & "Deseja iniciar uma nova ordem de serviço ? " & vbNewLine & "(Os dados da ordem atual serão PERDIDOS)"},
                     Clicar(Janela.btnNovaOrdem, DialogResult.No))
        Assert.Equal({"1001", "0,00"}, {Janela.txtNumeroOS.Text, Janela.txtPreco1.Text})

        ' With no order files yet, numbering starts at 1000 and the default prices, quantities and
        ' discount are filled in.
        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        With Janela
            Assert.Equal({"1000", "5,25", "7,95", "0", "0", "1,00", "Nenhum", "Nenhum", "Nenhum", "Nenhum", "Nenhum"},
                         {.txtNumeroOS.Text, .txtPreco1.Text, .txtPreco2.Text, .txtQtd1.Text, .txtQtd2.Text, .txtDesconto.Text,
                          .cboItens1.Text, .cboItens2.Text, .cboItens3.Text, .cboItens4.Text, .cboItens5.Text})
        End With
    End Sub

    <Fact>
    Public Sub NovaOrdemSegueOMaiorNumeroDaPasta()
        Directory.CreateDirectory(PastaOrdens)
        ' The files are written out of order, so the next number, 1013, is the largest, 1012, plus
        ' one, not the last file written plus one; the files are empty, so only their names matter
        ' here.
        For Each numero In {1007, 1003, 1012, 1000, 1010, 1001, 1005, 1011, 1002, 1009, 1004, 1008, 1006}
            File.WriteAllText(Path.Combine(PastaOrdens, numero & ".mac"), "")
        Next
        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        Assert.Equal("1013", Janela.txtNumeroOS.Text)
    End Sub

    <Fact>
    Public Sub SalvarGravaAs39LinhasRegravaAMesmaOrdemENumeraASeguinte()
        Assert.Equal({"Ordem de serviço 1000 SALVA com sucesso. "}, SalvarOrdem("Maria", Date.Today.AddHours(10)))
        Dim primeira As String = Path.Combine(PastaOrdens, "1000.mac")
        Assert.Equal(Campos(), File.ReadAllLines(primeira))

        Janela.txtNomeCliente.Text = "Maria Souza"
        ' Saving the same number again rewrites 1000.mac in place instead of adding a second file.
        Assert.Equal({"Ordem de serviço 1000 SALVA com sucesso. "}, Clicar(Janela.btnSalvar, DialogResult.OK))
        Assert.Equal(Campos(), File.ReadAllLines(primeira))
        Assert.Single(Directory.GetFiles(PastaOrdens))
        ' Kept to show that saving the next order leaves the first file unchanged, byte for byte.
        Dim conteudo As String = File.ReadAllText(primeira)

        SalvarOrdem("João", Date.Today.AddHours(11))
        Assert.Equal("1001", Janela.txtNumeroOS.Text)
        Assert.Equal(Campos(), File.ReadAllLines(Path.Combine(PastaOrdens, "1001.mac")))
        Assert.Equal(conteudo, File.ReadAllText(primeira))
    End Sub

    <Fact>
    Public Sub SalvarRecusaSemNovaOrdemOuSemHoraDeEntrega()
        ' A drop-off time is set, so the only thing missing is the order number, because no order
        ' has been started.
        Janela.dtpHoraEntrega.Value = Date.Today.AddHours(10)
        Assert.Equal({"Informe o numero da ordem de serviço e/ou crie uma nova ordem de serviço."}, Clicar(Janela.btnSalvar))
        ' Date.Today is midnight, which Salvar takes as no drop-off time, so it refuses even after
        ' Nova Ordem.
        Assert.Equal({"Informe a hora da entrega das roupas..."}, SalvarOrdem("Maria", Date.Today))
        Assert.Empty(Directory.GetFiles(PastaOrdens))
    End Sub

    <Fact>
    Public Sub UmArquivoQueNaoEOrdemNaPastaAvisaENadaGrava()
        Directory.CreateDirectory(PastaOrdens)
        File.WriteAllText(Path.Combine(PastaOrdens, "leiame.txt"), "")
        ' A file that is not an order makes numbering fail: the first dialog is the confirmation,
        ' answered Yes, and the second, index 1, is the error, answered OK.
        Assert.StartsWith("Erro ao criar uma nova ordem", Clicar(Janela.btnNovaOrdem, DialogResult.Yes, DialogResult.OK)(1))
        Janela.dtpHoraEntrega.Value = Date.Today.AddHours(10)
        Assert.StartsWith("Erro ao salvar a ordem de serviço", Assert.Single(Clicar(Janela.btnSalvar, DialogResult.OK)))
        ' Neither Nova Ordem nor Salvar wrote anything beside the stray file.
        Assert.Equal({"leiame.txt"}, Directory.GetFiles(PastaOrdens).Select(AddressOf Path.GetFileName))
    End Sub

    <Fact>
    Public Sub AbrirRestauraTodosOsCamposGravados()
        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        Janela.txtNomeCliente.Text = "Maria"
        Janela.dtpHoraEntrega.Value = Date.Today.AddHours(10)
        ' These are set after the drop-off time, because changing dtpHoraEntrega recomputes the
        ' promised pickup and would overwrite these two values.
        Janela.dtpDataEsperada.Value = Date.Today.AddDays(5)
        Janela.dtpHoraEsperada.Value = Date.Today.AddHours(15)
        Janela.cboEstadoServico.SelectedIndex = 2
        Janela.cboItens5.Text = "Blazer"
        Digitar(Janela.txtPreco7, "12,50")
        Digitar(Janela.txtQtd7, "1")
        Digitar(Janela.txtAcrescimo, "10")
        Clicar(Janela.btnSalvar, DialogResult.OK)
        Dim gravados As String() = Campos()

        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
        ' The fresh Nova Ordem has already cleared the fields, so every value compared below comes
        ' from the file.
        Janela.txtNumeroOS.Text = "1000"
        Assert.Empty(Clicar(Janela.btnAbrir))
        Assert.Equal(gravados, Campos())
        ' Checks the pickers' own values as well as their formatted text.
        Assert.Equal(Date.Today.AddDays(5), Janela.dtpDataEsperada.Value.Date)
        Assert.Equal("15:00", Janela.dtpHoraEsperada.Value.ToString("t"))
    End Sub

    <Fact>
    Public Sub AbrirAvisaQuandoFaltaONumeroOuOArquivo()
        Dim antes As String() = Campos()
        Janela.txtNumeroOS.Text = "1234"
        Assert.Equal({"Não existe arquivo gravado para esta ordem de serviço"}, Clicar(Janela.btnAbrir))
        ' A missing file leaves every field as it was.
        Assert.Equal(antes, Campos())

        Janela.txtNumeroOS.Text = ""
        Assert.Equal({"Informe o número da ordem de serviço..."}, Clicar(Janela.btnAbrir))
    End Sub

End Class
