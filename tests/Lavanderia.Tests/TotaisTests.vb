''' <summary>
''' The totals recomputed as a box is left, and the promised pickup that follows the drop-off time.
''' </summary>
Public Class TotaisTests
    Inherits FormTest

    Public Sub New()
        ' xUnit builds a new instance for each test, so each test starts from a fresh Nova Ordem
        ' with the default prices and discount.
        Clicar(Janela.btnNovaOrdem, DialogResult.Yes)
    End Sub

    <Fact>
    Public Sub SairDeUmaCaixaRecalculaOsTotaisComDescontoEAcrescimo()
        Digitar(Janela.txtQtd1, "3")
        Digitar(Janela.txtQtd2, "1")
        ' 3 × 5,25 = 15,75 and 1 × 7,95 = 7,95; their total, 23,70, less the 1,00 discount gives
        ' 22,70.
        Assert.Equal({"15,75", "7,95", "23,70", "22,70"},
                     {Janela.txtSubTotal1.Text, Janela.txtSubTotal2.Text, Janela.txtValorTotal.Text, Janela.txtValorPagar.Text})
        Digitar(Janela.txtAcrescimo, "10")
        ' 25,07 is 23,70 plus 10 % of it, 2,37, less the 1,00 discount.
        Assert.Equal("25,07", Janela.txtValorPagar.Text)
    End Sub

    <Fact>
    Public Sub UmaLinhaDe3a7SoContaComUmaPecaEscolhida()
        Digitar(Janela.txtPreco3, "10,00")
        Digitar(Janela.txtQtd3, "2")
        Digitar(Janela.txtPreco7, "4,00")
        Digitar(Janela.txtQtd7, "3")
        ' With no garment chosen, rows 3 to 7 stay at zero whatever price and quantity are typed.
        Assert.Equal({"0,00", "0,00", "0,00"}, {Janela.txtSubTotal3.Text, Janela.txtSubTotal7.Text, Janela.txtValorTotal.Text})

        Janela.cboItens1.Text = "Terno"
        Janela.cboItens5.Text = "Blazer"
        ' Leaving a box again recomputes the totals now that cboItens1 and cboItens5, the garments
        ' of rows 3 and 7, are set: 2 × 10,00 plus 3 × 4,00.
        Digitar(Janela.txtQtd3, "2")
        Assert.Equal({"20,00", "12,00", "32,00"}, {Janela.txtSubTotal3.Text, Janela.txtSubTotal7.Text, Janela.txtValorTotal.Text})
    End Sub

    <Fact>
    Public Sub UmValorQueNaoENumeroAvisaEMantemOsTotais()
        Digitar(Janela.txtQtd1, "3")
        For Each caixa As TextBox In {Janela.txtQtd2, Janela.txtDesconto, Janela.txtAcrescimo}
            Dim anterior As String = caixa.Text
            ' An empty box is not a number, so Digitar collects the warning and the totals keep
            ' the values that come from quantity 3 in row 1.
            Assert.Equal({"O valor informado não é válido " & vbCrLf & "Tente novamente"}, Digitar(caixa, ""))
            Assert.Equal({"15,75", "0,00", "15,75", "14,75"},
                         {Janela.txtSubTotal1.Text, Janela.txtSubTotal2.Text, Janela.txtValorTotal.Text, Janela.txtValorPagar.Text})
            caixa.Text = anterior
        Next
    End Sub

    <Theory>
    <InlineData("2026-12-16 08:30", "2026-12-16 17:00")>
    <InlineData("2026-12-16 10:00", "2026-12-17 08:00")>
    <InlineData("2026-12-19 10:00", "2026-12-21 08:00")>
    Public Sub AHoraDeEntregaDefineARetiradaPrometida(entrega As String, esperada As String)
        ' Parsed with the invariant culture so the fixed strings read the same whatever the
        ' machine's culture.
        Janela.dtpHoraEntrega.Value = Date.Parse(entrega, Globalization.CultureInfo.InvariantCulture)
        Dim prometida As Date = Date.Parse(esperada, Globalization.CultureInfo.InvariantCulture)
        Assert.Equal(prometida.Date, Janela.dtpDataEsperada.Value.Date)
        ' The promised time is compared as a full date and time, so dtpHoraEsperada also carries
        ' the pickup day.
        Assert.Equal(prometida, Janela.dtpHoraEsperada.Value)
    End Sub

End Class
