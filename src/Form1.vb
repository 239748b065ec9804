' Runs a single-form order screen for a laundry: each service order is stored as a numbered text
' file in a fixed OS folder. The name of the last file in that folder, plus one, gives the next
' order number. Nova Ordem clears the screen and proposes a number. Salvar writes 39 control
' values, one per line, and Abrir reads them back in the same order. ControlLeave recalculates
' subtotals and totals when a price, quantity, discount or surcharge box loses focus. Printing and
' preview draw the page from whatever the controls hold at that moment. IsNovaOrdemServico and
' isOrdemServicoSalva decide whether Salvar may write, whether it picks a new number, and whether
' Encerrar warns about unsaved data.
Imports System.IO
Imports System.Drawing.Printing

Public Class Form1

    'Declaração de variáveis
    Dim iNomeArquivo As Integer
    ''' <summary>
    ''' True only between Nova Ordem and a Limpar or Abrir. SalvarOrdemServico refuses to write
    ''' while it is False.
    ''' </summary>
    Dim IsNovaOrdemServico As Boolean = False
    ''' <summary>
    ''' Set True by a successful save and back to False by Nova Ordem. While it is True, a further
    ''' save rewrites the same file instead of taking a new number. Encerrar asks for confirmation
    ''' only while it is False.
    ''' </summary>
    Dim isOrdemServicoSalva As Boolean = False

    ''' <summary>
    ''' Full path of the order file currently being saved or opened, built from the OS folder, the
    ''' order number and the .mac extension.
    ''' </summary>
    Dim NomeArquivo As String


    ''' <summary>
    ''' Sets the expected-ready date and time from the drop-off time. Assigning dtpHoraEntrega.Value
    ''' in code also raises this event, so any code that then loads expected values must set them
    ''' after the drop-off time.
    ''' </summary>
    Private Sub dtpHoraEntrega_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpHoraEntrega.ValueChanged

        Dim DataHoraEntrega As DateTime
        DataHoraEntrega = dtpHoraEntrega.Value

        Dim HoraMinimaDefault As DateTime
        ' 09:00 on the drop-off day. The full DateTime comparison below therefore compares only
        ' the time of day.
        HoraMinimaDefault = New DateTime(DataHoraEntrega.Year, DataHoraEntrega.Month, DataHoraEntrega.Day, 9, 0, 0)
        'Verifica se a hora é menor ou igual a 9:00
        'Caso seja mantem a mesma data para hora
        If DataHoraEntrega <= HoraMinimaDefault Then
            ' Drop-off at or before 09:00 is promised the same day at 17:00. For example, Saturday
            ' 08:30 gives Saturday 17:00, because this test runs before the Saturday test.
            dtpDataEsperada.Value = DataHoraEntrega
            dtpHoraEsperada.Value = New DateTime(DataHoraEntrega.Year, DataHoraEntrega.Month, DataHoraEntrega.Day, 17, 0, 0)
        Else
            'Verifica se é sabado para garantir que não prometa entrega
            'para segunda-feira no dia seguinte esperado
            If DataHoraEntrega.DayOfWeek = DayOfWeek.Saturday Then
                'Se for sabado marca entrega para segunda-feira as 8:00
                dtpDataEsperada.Value = DataHoraEntrega.AddDays(2)
                ' Saturday after 09:00 jumps two days to Monday 08:00. For example, Saturday 14:00
                ' gives Monday 08:00. The date picker receives the shifted value with its time of
                ' day kept, while the time picker gets 08:00 exactly.
                dtpHoraEsperada.Value = DataHoraEntrega.Date.AddDays(2).AddHours(8)
            Else
                ' Qualquer outro dia ou acima de 9:00 marca para o  dia seguinte as 8:00
                dtpDataEsperada.Value = DataHoraEntrega.Date.AddDays(1)
                ' Any other day after 09:00 goes to the next day at 08:00. For example, Friday
                ' 10:30 gives Saturday 08:00.
                dtpHoraEsperada.Value = DataHoraEntrega.Date.AddDays(1).AddHours(8)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Starts a blank order. It proposes the next free number and resets every field to its
    ''' default. Because isOrdemServicoSalva is cleared, the first save takes a number again rather
    ''' than trusting the one shown here.
    ''' </summary>
    Private Sub btnNovaOrdem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovaOrdem.Click
        ' A non-empty order number means something is on screen. Answering No keeps it untouched
        ' and leaves both flags as they were.
        If txtNumeroOS.Text <> String.Empty Then
            Dim Resultado As DialogResult
            Resultado = MessageBox.Show("Já existe uma nova ordem de serviço em andamento." & vbNewLine & _
                                        "Deseja iniciar uma nova ordem de serviço ? " & vbNewLine & _
                                          "(Os dados da ordem atual serão PERDIDOS)", _
                                          "Nova Ordem de serviço", _
                                          MessageBoxButtons.YesNo)
            If Resultado = DialogResult.No Then Exit Sub
        End If
        'Muda a variavel da nova ordem para True
        IsNovaOrdemServico = True
        'Muda a variavel da ordem de serviço salva para false
        isOrdemServicoSalva = False

        Dim diretorio As String
        Dim DirInfo As DirectoryInfo

        'Carrega a lista de arquivos do diretório
        diretorio = "C:\Lavanderia\Lanvevio\OS"
        ' CreateDirectory creates the folder if it is missing and returns its DirectoryInfo either
        ' way. An empty new folder therefore leads to the 1000 branch instead of an exception.
        DirInfo = Directory.CreateDirectory(diretorio)
        Dim Arquivos() As FileInfo
        Arquivos = DirInfo.GetFiles
        ' Ordinal sort by file name, so the last element holds the highest number among
        ' equal-length names. For example, 1000.mac, 1001.mac and 1002.mac give 1002, and the next
        ' order becomes 1003. Every file in the folder counts, whatever its extension.
        Array.Sort(Arquivos, Function(a, b) String.CompareOrdinal(a.Name, b.Name))

        'Carrega o numero de arquivos para definir o ultimo numero de arquivo
        If Arquivos.Length = 0 Then
            ' The first order ever created in an empty folder is numbered 1000.
            iNomeArquivo = 1000
        Else
            Dim LastFile As FileInfo
            LastFile = Arquivos(Arquivos.Length - 1)
            Dim strNome As String
            strNome = System.IO.Path.GetFileNameWithoutExtension(LastFile.FullName)
            Try
                ' CInt raises InvalidCastException when the last file name is not numeric, for
                ' example "notas". The message is shown and the method carries on with whatever
                ' iNomeArquivo already held.
                iNomeArquivo = CInt(strNome) + 1
            Catch ex As InvalidCastException
                MsgBox("Erro ao criar uma nova ordem :  " + ex.Message)
            End Try
        End If

        'Carrega o nome do arquivo
        NomeArquivo = Path.Combine(diretorio, iNomeArquivo.ToString & ".mac")

        ' The number shown here is what SalvarOrdemServico later checks for emptiness and may
        ' overwrite on first save.
        txtNumeroOS.Text = iNomeArquivo.ToString()
        txtNomeCliente.Text = ""
        txtTelefone.Text = ""
        dtpDataEntrega.Value = Date.Today
        ' Changing this picker fires dtpHoraEntrega_ValueChanged. Midnight is at or before 09:00,
        ' so it sets the expected date to today at 17:00, and the next two lines then reset both
        ' expected pickers to today.
        dtpHoraEntrega.Value = Date.Today
        dtpDataEsperada.Value = Date.Today
        dtpHoraEsperada.Value = Date.Today
        ' Selects the first entry of the status list rather than setting text, unlike
        ' btnLimpar_Click.
        cboEstadoServico.SelectedIndex = 0
        dtpDataRetirada.Value = Date.Today
        dtpHoraRetirada.Value = Date.Today

        ' Rows 1 and 2 have fixed prices and are always priced by ControlLeave. Rows 3 to 7 stay
        ' at zero until their item combo holds something other than "Nenhum". The comma decimals
        ' assume a culture whose decimal separator is a comma, because ControlLeave converts this
        ' text with the current culture.
        txtPreco1.Text = "5,25"
        txtQtd1.Text = "0"
        txtSubTotal1.Text = "0,00"
        txtPreco2.Text = "7,95"
        txtQtd2.Text = "0"
        txtSubTotal2.Text = "0,00"
        cboItens1.Text = "Nenhum"

        txtPreco3.Text = "0,00"
        txtQtd3.Text = "0"
        txtSubTotal3.Text = "0,00"
        cboItens2.Text = "Nenhum"

        txtPreco4.Text = "0,00"
        txtQtd4.Text = "0"
        txtSubTotal4.Text = "0,00"
        cboItens3.Text = "Nenhum"

        txtPreco5.Text = "0,00"
        txtQtd5.Text = "0"
        txtSubTotal5.Text = "0,00"
        cboItens4.Text = "Nenhum"

        txtPreco6.Text = "0,00"
        txtQtd6.Text = "0"
        txtSubTotal6.Text = "0,00"
        cboItens5.Text = "Nenhum"

        txtPreco7.Text = "0,00"
        txtQtd7.Text = "0"
        txtSubTotal7.Text = "0,00"

        txtValorTotal.Text = "0,00"
        ' The discount default is a fixed 1,00 off the total, while the surcharge box holds a
        ' percentage, as ControlLeave computes them.
        txtDesconto.Text = "1,00"
        txtAcrescimo.Text = "0,00"
        txtValorPagar.Text = "0,00"

        txtNomeCliente.Focus()

    End Sub


    ''' <summary>
    ''' Thin wrapper so saving lives in one method that the button calls.
    ''' </summary>
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        SalvarOrdemServico()
    End Sub

    ''' <summary>
    ''' Writes the order as a plain text file of 39 lines, one control value per line, in a fixed
    ''' order that btnAbrir_Click reads back by position. Only an order started with Nova Ordem can
    ''' be saved. Its first save takes the next number; saving it again rewrites that file.
    ''' </summary>
    Private Sub SalvarOrdemServico()
        'Verifica se a OS esta em branco ou se não é uma nova ordem
        If txtNumeroOS.Text = String.Empty Or Me.IsNovaOrdemServico = False Then
            ' Uses non-short-circuit Or, so both conditions are evaluated. Either an empty number
            ' or an order not started with Nova Ordem blocks the save.
            MessageBox.Show("Informe o numero da ordem de serviço e/ou crie uma nova ordem de serviço.")
            Exit Sub
        End If

        ' Compares the picker's displayed text. The check only matches when the picker's format
        ' renders midnight exactly as 00:00:00.
        If dtpHoraEntrega.Text = "00:00:00" Then
            MsgBox("Informe a hora da entrega das roupas...")
            Exit Sub
        End If

        ' Documento será salvo no diretorio  C:\Lavanderia\Lanvevio\OS

        Dim diretorio As String
        Dim DirInfo As DirectoryInfo

        'Carrega a lista de arquivos do diretório
        diretorio = "C:\Lavanderia\Lanvevio\OS"
        ' Same folder lookup as btnNovaOrdem_Click, repeated so the number is fresh at the moment
        ' of the first save.
        DirInfo = Directory.CreateDirectory(diretorio)
        Dim Arquivos() As FileInfo
        Arquivos = DirInfo.GetFiles
        Array.Sort(Arquivos, Function(a, b) String.CompareOrdinal(a.Name, b.Name))

        ' Only the first save of a new order numbers it from the folder. This means the saved
        ' number can differ from the one shown by Nova Ordem if another file appeared in between.
        If Me.IsNovaOrdemServico = True And Me.isOrdemServicoSalva = False Then

            'Carrega o numero de arquivos para definir o ultimo numero de arquivo
            If Arquivos.Length = 0 Then
                iNomeArquivo = 1000
            Else
                Dim LastFile As FileInfo
                LastFile = Arquivos(Arquivos.Length - 1)
                Dim strNome As String
                strNome = System.IO.Path.GetFileNameWithoutExtension(LastFile.FullName)
                Try
                    ' Here an unreadable last file name aborts the save, unlike in
                    ' btnNovaOrdem_Click.
                    iNomeArquivo = CInt(strNome) + 1
                Catch ex As InvalidCastException
                    MsgBox("Erro ao salvar a ordem de serviço :  " + ex.Message)
                    Exit Sub
                End Try
            End If

            'Carrega o nome do arquivo
            NomeArquivo = Path.Combine(diretorio, iNomeArquivo.ToString & ".mac")
            txtNumeroOS.Text = iNomeArquivo.ToString()
        Else
            ' On a repeat save, the number already in the text box names the file, so the earlier
            ' file is replaced.
            NomeArquivo = Path.Combine(diretorio, txtNumeroOS.Text & ".mac")
        End If

        ' This StreamWriter constructor truncates an existing file, so every save writes all 39
        ' lines from scratch. It is created outside the Try, so a failure to open the file
        ' propagates before the Finally exists.
        Dim sw As StreamWriter = New StreamWriter(NomeArquivo)

        Try
            'Grava todas as propriedades do ojbeto serviço no arquivo '
            sw.WriteLine(txtNomeCliente.Text)
            sw.WriteLine(txtTelefone.Text)
            ' Dates are written with the long date pattern "D" and times with the short time
            ' pattern "t" of the current culture. btnAbrir_Click relies on Date.Parse in the same
            ' culture to read them back.
            sw.WriteLine(Me.dtpDataEntrega.Value.ToString("D"))
            sw.WriteLine(Me.dtpHoraEntrega.Value.ToString("t"))
            sw.WriteLine(Me.dtpDataEsperada.Value.ToString("D"))
            sw.WriteLine(Me.dtpHoraEsperada.Value.ToString("t"))
            sw.WriteLine(Me.cboEstadoServico.Text)

            sw.WriteLine(Me.dtpDataRetirada.Value.ToString("D"))
            sw.WriteLine(Me.dtpHoraRetirada.Value.ToString("t"))
            ' From here on, each item row is written as price, quantity and subtotal. Rows 3 to 7
            ' are preceded by the combo that names them. Any change to this order must be mirrored
            ' line for line in btnAbrir_Click.
            sw.WriteLine(txtPreco1.Text)
            sw.WriteLine(txtQtd1.Text)
            sw.WriteLine(txtSubTotal1.Text)
            sw.WriteLine(txtPreco2.Text)
            sw.WriteLine(txtQtd2.Text)
            sw.WriteLine(txtSubTotal2.Text)
            sw.WriteLine(cboItens1.Text)
            sw.WriteLine(txtPreco3.Text)
            sw.WriteLine(txtQtd3.Text)
            sw.WriteLine(txtSubTotal3.Text)
            sw.WriteLine(cboItens2.Text)
            sw.WriteLine(txtPreco4.Text)
            sw.WriteLine(txtQtd4.Text)
            sw.WriteLine(txtSubTotal4.Text)
            sw.WriteLine(cboItens3.Text)
            sw.WriteLine(txtPreco5.Text)
            sw.WriteLine(txtQtd5.Text)
            sw.WriteLine(txtSubTotal5.Text)
            sw.WriteLine(cboItens4.Text)
            sw.WriteLine(txtPreco6.Text)
            sw.WriteLine(txtQtd6.Text)
            sw.WriteLine(txtSubTotal6.Text)
            sw.WriteLine(cboItens5.Text)
            sw.WriteLine(txtPreco7.Text)
            sw.WriteLine(txtQtd7.Text)
            sw.WriteLine(txtSubTotal7.Text)
            sw.WriteLine(txtValorTotal.Text)
            sw.WriteLine(txtDesconto.Text)
            sw.WriteLine(txtAcrescimo.Text)
            sw.WriteLine(txtValorPagar.Text)

            ' Salva o estado da variável de salvar para True 
            ' para evitar perda de dados 
            Me.isOrdemServicoSalva = True
            ' Reached only after all 39 lines were written without an exception, so the flag is
            ' never set for a partial write.
            MsgBox("Ordem de serviço " + txtNumeroOS.Text + " SALVA com sucesso. ")

        Finally
            ' Closing flushes the buffered lines to disk and releases the file, including when a
            ' WriteLine throws.
            sw.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes every subtotal and the totals whenever any price, quantity, discount or surcharge
    ''' box loses focus. Text is converted implicitly. The first value that is not a number shows a
    ''' message and stops the whole recalculation, leaving the previous totals on screen.
    ''' </summary>
    Private Sub ControlLeave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles txtPreco1.Leave, _
                                                                                            txtPreco2.Leave, _
                                                                                            txtPreco3.Leave, _
                                                                                            txtPreco4.Leave, _
                                                                                            txtPreco5.Leave, _
                                                                                            txtPreco6.Leave, _
                                                                                            txtPreco7.Leave, _
                                                                                            txtQtd1.Leave, _
                                                                                            txtQtd2.Leave, _
                                                                                            txtQtd3.Leave, _
                                                                                            txtQtd4.Leave, _
                                                                                            txtQtd5.Leave, _
                                                                                            txtQtd6.Leave, _
                                                                                            txtQtd7.Leave, _
                                                                                            txtDesconto.Leave, _
                                                                                            txtAcrescimo.Leave

        ' Prices and subtotals are Double. Assigning Nothing to a Double gives 0, so every
        ' accumulator starts at zero.
        Dim dPrecoRoupa1, dPrecoRoupa2, dPrecoRoupa3, dPrecoRoupa4, dPrecoRoupa5, dPrecoRoupa6, dPrecoRoupa7 As Double
        Dim dSubTotalRoupa1 As Double = Nothing
        Dim dSubTotalRoupa2 As Double = Nothing
        Dim dSubTotalRoupa3 As Double = Nothing
        Dim dSubTotalRoupa4 As Double = Nothing
        Dim dSubTotalRoupa5 As Double = Nothing
        Dim dSubTotalRoupa6 As Double = Nothing
        Dim dSubTotalRoupa7 As Double = Nothing

        ' The starting value of 1 is always replaced, either from the text box or with 0 for a row
        ' whose item is not chosen.
        Dim iQtdRoupa1 As Integer = 1
        Dim iQtdRoupa2 As Integer = 1
        Dim iQtdRoupa3 As Integer = 1
        Dim iQtdRoupa4 As Integer = 1
        Dim iQtdRoupa5 As Integer = 1
        Dim iQtdRoupa6 As Integer = 1
        Dim iQtdRoupa7 As Integer = 1

        Dim dSubTotalGeral As Double = Nothing
        Dim dValorTotal As Double = Nothing
        Dim dAcrescimo As Double = Nothing
        Dim dDesconto As Double = Nothing
        Dim dValorPagar As Double = Nothing


        Try
            ' Under Option Strict Off this assignment converts the text with the current culture.
            ' Text that is not a number raises InvalidCastException, which is caught so the
            ' handler stops with a message.
            dPrecoRoupa1 = txtPreco1.Text
        Catch ex As InvalidCastException
            MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
            Exit Sub
        End Try

        Try
            iQtdRoupa1 = txtQtd1.Text
        Catch ex As InvalidCastException
            MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
            Exit Sub
        End Try

        Try
            dPrecoRoupa2 = txtPreco2.Text
        Catch ex As InvalidCastException
            MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
            Exit Sub
        End Try

        Try
            iQtdRoupa2 = txtQtd2.Text
        Catch ex As InvalidCastException
            MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
            Exit Sub
        End Try

        ' Row 3 is governed by cboItens1, row 4 by cboItens2 and so on up to row 7. "Nenhum" or an
        ' empty combo forces that row to zero, whatever its boxes contain, so its text is not
        ' validated.
        If Me.cboItens1.Text = "Nenhum" Or Me.cboItens1.Text = "" Then
            iQtdRoupa3 = 0
            dPrecoRoupa3 = 0
        Else
            Try
                dPrecoRoupa3 = txtPreco3.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try

            Try
                iQtdRoupa3 = txtQtd3.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try
        End If

        If Me.cboItens2.Text = "Nenhum" Or Me.cboItens2.Text = "" Then
            iQtdRoupa4 = 0
            dPrecoRoupa4 = 0
        Else
            Try
                dPrecoRoupa4 = txtPreco4.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try

            Try
                iQtdRoupa4 = txtQtd4.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try
        End If

        If Me.cboItens3.Text = "Nenhum" Or Me.cboItens3.Text = "" Then
            iQtdRoupa5 = 0
            dPrecoRoupa5 = 0
        Else
            Try
                dPrecoRoupa5 = txtPreco5.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try

            Try
                iQtdRoupa5 = txtQtd5.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try
        End If

        If Me.cboItens4.Text = "Nenhum" Or Me.cboItens4.Text = "" Then
            iQtdRoupa6 = 0
            dPrecoRoupa6 = 0

        Else
            Try
                dPrecoRoupa6 = txtPreco6.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try

            Try
                iQtdRoupa6 = txtQtd6.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try
        End If


        If Me.cboItens5.Text = "Nenhum" Or Me.cboItens5.Text = "" Then
            iQtdRoupa7 = 0
            dPrecoRoupa7 = 0

        Else
            Try
                dPrecoRoupa7 = txtPreco7.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try

            Try
                iQtdRoupa7 = txtQtd7.Text
            Catch ex As InvalidCastException
                MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
                Exit Sub
            End Try
        End If

        ' The Integer quantity is widened to Double. For example, 2 × 5,25 gives 10,50 for row 1.
        dSubTotalRoupa1 = iQtdRoupa1 * dPrecoRoupa1
        dSubTotalRoupa2 = iQtdRoupa2 * dPrecoRoupa2
        dSubTotalRoupa3 = iQtdRoupa3 * dPrecoRoupa3
        dSubTotalRoupa4 = iQtdRoupa4 * dPrecoRoupa4
        dSubTotalRoupa5 = iQtdRoupa5 * dPrecoRoupa5
        dSubTotalRoupa6 = iQtdRoupa6 * dPrecoRoupa6
        dSubTotalRoupa7 = iQtdRoupa7 * dPrecoRoupa7

        dSubTotalGeral = dSubTotalRoupa1 + _
                         dSubTotalRoupa2 + _
                         dSubTotalRoupa3 + _
                         dSubTotalRoupa4 + _
                         dSubTotalRoupa5 + _
                         dSubTotalRoupa6 + _
                         dSubTotalRoupa7

        ' Both boxes are converted in one Try, so a bad discount also skips converting the
        ' surcharge.
        Try
            dDesconto = txtDesconto.Text
            dAcrescimo = txtAcrescimo.Text
        Catch ex As InvalidCastException
            MsgBox("O valor informado não é válido " & vbCrLf & "Tente novamente")
            Exit Sub
        End Try
        ' The surcharge box is a percentage of the summed subtotals. For example, a subtotal of
        ' 10,50 with 10 in the box gives 1,05.
        dAcrescimo = (dSubTotalGeral * dAcrescimo) / 100
        ' The discount is an absolute amount while the surcharge is proportional. Continuing the
        ' example, 10,50 − 1,00 + 1,05 = 10,55.
        dValorPagar = dSubTotalGeral - dDesconto + dAcrescimo

        ' FormatNumber uses the culture's default of two decimals and digit grouping. The boxes
        ' show, and SalvarOrdemServico stores, the formatted text.
        txtSubTotal1.Text = FormatNumber(dSubTotalRoupa1)
        txtSubTotal2.Text = FormatNumber(dSubTotalRoupa2)
        txtSubTotal3.Text = FormatNumber(dSubTotalRoupa3)
        txtSubTotal4.Text = FormatNumber(dSubTotalRoupa4)
        txtSubTotal5.Text = FormatNumber(dSubTotalRoupa5)
        txtSubTotal6.Text = FormatNumber(dSubTotalRoupa6)
        txtSubTotal7.Text = FormatNumber(dSubTotalRoupa7)
        txtValorTotal.Text = FormatNumber(dSubTotalGeral)
        txtDesconto.Text = FormatNumber(dDesconto)
        ' Only the discount is rewritten. The surcharge box keeps the percentage typed by the
        ' user, and the computed amount appears only inside the amount to pay.
        txtValorPagar.Text = FormatNumber(dValorPagar)

    End Sub


    ''' <summary>
    ''' Loads a saved order into the form by the number typed in txtNumeroOS. It reads the lines in
    ''' exactly the order SalvarOrdemServico wrote them.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        If txtNumeroOS.Text = "" Then
            MsgBox("Informe o número da ordem de serviço...", MsgBoxStyle.Information)
            Return
        End If

        Try
            ' Clearing the flag means an opened order cannot be saved until Nova Ordem is used.
            ' The number already typed is kept.
            Me.IsNovaOrdemServico = False
            NomeArquivo = Path.Combine("C:\Lavanderia\Lanvevio\OS", txtNumeroOS.Text & ".mac")

            Dim fiArquivo As FileInfo = New FileInfo(NomeArquivo)

            ' A missing file is reported here and the method returns before any control is
            ' touched.
            If fiArquivo.Exists = False Then
                MessageBox.Show("Não existe arquivo gravado para esta ordem de serviço", _
                                "Não existe arquivo", MessageBoxButtons.OK)
                Exit Sub
            End If

            ' Cria um objeto StreamReader para o arquivo
            Dim sr As StreamReader = New StreamReader(NomeArquivo)

            Try
                txtNomeCliente.Text = sr.ReadLine
                txtTelefone.Text = sr.ReadLine
                ' Parses the long-date text written by SalvarOrdemServico. A file written under a
                ' different culture may not parse.
                Me.dtpDataEntrega.Value = Date.Parse(sr.ReadLine)
                ' Parsing a time-only line yields today's date with that time. Setting this picker
                ' fires dtpHoraEntrega_ValueChanged, which is harmless only because the two
                ' expected values are read from the file right after.
                Me.dtpHoraEntrega.Value = Date.Parse(sr.ReadLine)
                Me.dtpDataEsperada.Value = Date.Parse(sr.ReadLine)
                Me.dtpHoraEsperada.Value = Date.Parse(sr.ReadLine)
                Me.cboEstadoServico.Text = sr.ReadLine

                Me.dtpDataRetirada.Value = Date.Parse(sr.ReadLine)
                Me.dtpHoraRetirada.Value = Date.Parse(sr.ReadLine)
                ' Subtotals and totals are loaded as stored text and not recalculated, so the
                ' screen shows what was saved until a box loses focus.
                txtPreco1.Text = sr.ReadLine
                txtQtd1.Text = sr.ReadLine
                txtSubTotal1.Text = sr.ReadLine
                txtPreco2.Text = sr.ReadLine
                txtQtd2.Text = sr.ReadLine
                txtSubTotal2.Text = sr.ReadLine
                cboItens1.Text = sr.ReadLine
                txtPreco3.Text = sr.ReadLine
                txtQtd3.Text = sr.ReadLine
                txtSubTotal3.Text = sr.ReadLine
                cboItens2.Text = sr.ReadLine
                txtPreco4.Text = sr.ReadLine
                txtQtd4.Text = sr.ReadLine
                txtSubTotal4.Text = sr.ReadLine
                cboItens3.Text = sr.ReadLine
                txtPreco5.Text = sr.ReadLine
                txtQtd5.Text = sr.ReadLine
                txtSubTotal5.Text = sr.ReadLine
                cboItens4.Text = sr.ReadLine
                txtPreco6.Text = sr.ReadLine
                txtQtd6.Text = sr.ReadLine
                txtSubTotal6.Text = sr.ReadLine
                cboItens5.Text = sr.ReadLine
                txtPreco7.Text = sr.ReadLine
                txtQtd7.Text = sr.ReadLine
                txtSubTotal7.Text = sr.ReadLine
                txtValorTotal.Text = sr.ReadLine
                txtDesconto.Text = sr.ReadLine
                txtAcrescimo.Text = sr.ReadLine
                txtValorPagar.Text = sr.ReadLine
            Finally
                ' Fecha o arquivo
                sr.Close()
            End Try

        Catch ex As FileNotFoundException
            ' Handles a file that disappears between the Exists check and the opening of the
            ' reader.
            MsgBox("There is no cleaning order with that receipt number", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh PrintDocument wired to ImprimirDocumento_PrintPage on each call. The page
    ''' is drawn from the controls as they are at print time, not from the saved file.
    ''' </summary>
    Private Function PrepararImpressao() As PrintDocument
        Dim Impresso As PrintDocument
        Impresso = New PrintDocument
        ' Each call adds the handler to a new object, so repeated prints do not stack handlers on
        ' a shared document.
        AddHandler Impresso.PrintPage, AddressOf ImprimirDocumento_PrintPage
        Return Impresso
    End Function

    ''' <summary>
    ''' Asks for a printer and prints one page drawn from the current controls. It requires only a
    ''' non-empty order number, not a saved order.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        If txtNumeroOS.Text = String.Empty Then
            MsgBox("Informe o número da ordem de serviço a imprimir.", MsgBoxStyle.Information)
            Exit Sub
        End If
        prntDialog.Document = PrepararImpressao()
        ' PrintDialog edits the PrinterSettings of the assigned document, so Print uses the
        ' printer and options chosen there. Cancel prints nothing.
        If prntDialog.ShowDialog() = DialogResult.OK Then prntDialog.Document.Print()

    End Sub

    ''' <summary>
    ''' Shows the same page as btnImprimir_Click in a maximized preview window, under the same
    ''' order-number check.
    ''' </summary>
    Private Sub btnVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizar.Click


        If txtNumeroOS.Text = String.Empty Then
            MsgBox("Informe o númeo da ordem de serviço a visualizar.")
            Exit Sub
        End If

        prntVisualizarDialog.Document = PrepararImpressao()
        prntVisualizarDialog.WindowState = FormWindowState.Maximized
        prntVisualizarDialog.ShowDialog()

    End Sub

    ''' <summary>
    ''' After confirmation, resets the fields to the same defaults as Nova Ordem. It leaves the
    ''' order number and isOrdemServicoSalva untouched.
    ''' </summary>
    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click

        ' Coloca uma janela de dialogo para confirmar  a 
        'ação de limpar todo o conteudo da tela
        Dim msgDialog As DialogResult = MessageBox.Show("Esta operação vai limpar todos os valores informados. Confirma ?", _
                                          "Limpa os valores", _
                                          MessageBoxButtons.YesNo)

        If msgDialog = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        txtNomeCliente.Text = ""
        txtTelefone.Text = ""
        dtpDataEntrega.Value = Date.Today
        dtpHoraEntrega.Value = Date.Today
        dtpDataEsperada.Value = Date.Today
        dtpHoraEsperada.Value = Date.Today
        ' Sets the status by text here, whereas Nova Ordem selects index 0. The two match only if
        ' that text is the first list entry.
        cboEstadoServico.Text = "Não está pronta"
        dtpDataRetirada.Value = Date.Today
        dtpHoraRetirada.Value = Date.Today

        txtPreco1.Text = "5,25"
        txtQtd1.Text = "0"
        txtSubTotal1.Text = "0,00"
        txtPreco2.Text = "7,95"
        txtQtd2.Text = "0"
        txtSubTotal2.Text = "0,00"
        cboItens1.Text = "Nenhum"

        txtPreco3.Text = "0,00"
        txtQtd3.Text = "0"
        txtSubTotal3.Text = "0,00"
        cboItens2.Text = "Nenhum"

        txtPreco4.Text = "0,00"
        txtQtd4.Text = "0"
        txtSubTotal4.Text = "0,00"
        cboItens3.Text = "Nenhum"

        txtPreco5.Text = "0,00"
        txtQtd5.Text = "0"
        txtSubTotal5.Text = "0,00"
        cboItens4.Text = "Nenhum"

        txtPreco6.Text = "0,00"
        txtQtd6.Text = "0"
        txtSubTotal6.Text = "0,00"
        cboItens5.Text = "Nenhum"

        txtPreco7.Text = "0,00"
        txtQtd7.Text = "0"
        txtSubTotal7.Text = "0,00"

        txtValorTotal.Text = "0,00"
        txtDesconto.Text = "1,00"
        txtAcrescimo.Text = "0,00"
        txtValorPagar.Text = "0,00"

        ' With IsNovaOrdemServico cleared afterwards, the cleared screen cannot be saved until
        ' Nova Ordem is used.
        txtNomeCliente.Focus()
        'Muda a variavel da nova ordem para False
        IsNovaOrdemServico = False

    End Sub

    ''' <summary>
    ''' Asks whether to quit. If no successful save has happened since the last Nova Ordem, or since
    ''' start-up, it asks a second time before calling Application.Exit.
    ''' </summary>
    Private Sub btnEncerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncerrar.Click

        Dim msgDialog As DialogResult = MessageBox.Show("Deseja encerrar a aplicação ? ", _
                                  "Encerrar", _
                                  MessageBoxButtons.YesNo)

        'Se escolher não encerrar a aplicação então não faz nada
        If msgDialog = Windows.Forms.DialogResult.No Then
            Exit Sub
            'Caso esolha encerrar a aplicação 
        Else
            'Verifica se a ordem atual foi salva se não o programa 
            'exibe uma mensagem 
            If Me.isOrdemServicoSalva = False Then
                ' isOrdemServicoSalva starts False and only a save sets it. Closing right after
                ' start-up or after opening a file therefore also shows this warning.
                Dim msgDialogDespreza As DialogResult = MessageBox.Show("A ordem de serviço atual NÃO FOI SALVA." + vbNewLine + "Deseja sair SEM SALVAR a ordem ? ", _
                                "Encerrar", _
                                MessageBoxButtons.YesNo)
                'Se escolher não encerrar a aplicação então não faz nada
                If msgDialogDespreza = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                ' Application.Exit closes all forms after the user accepts losing the unsaved
                ' order.
                Application.Exit()
            Else
                Application.Exit()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the whole order on one page at fixed coordinates, in hundredths of an inch under the
    ''' printer Graphics default unit. HasMorePages is never set, so the job ends after this page.
    ''' Item rows 3 to 7 take their labels from the item combos.
    ''' </summary>
    Private Sub ImprimirDocumento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ImprimirDocumento.PrintPage

        'Tabela - Desenha  a linha acima 
        e.Graphics.DrawLine(New _
                        Pen(Color.Black, 2), 60, 90, 720, 90)
        'Tabela - Desenha  a linha abaixo 
        e.Graphics.DrawLine(New _
                        Pen(Color.Black, 1), 60, 93, 720, 93)

        Dim strString As String
        Dim Fonte As Font

        strString = "Lavanderia Lanvevio"
        Fonte = New Font("Times New Roman", 28, FontStyle.Bold)
        ' Shop heading in 28-point bold at the top left of the content area.
        e.Graphics.DrawString(strString, Fonte, _
                    Brushes.Black, 80, 100)


        strString = "Ordem de Serviço - "
        Fonte = New Font("Times New Roman", 18, FontStyle.Bold)
        ' The order number comes from the text box, so an unsaved or edited number prints as
        ' shown.
        e.Graphics.DrawString(strString + txtNumeroOS.Text, Fonte, _
                    Brushes.Black, 80, 150)


        'Tabela - Desenha  a linha acima 
        e.Graphics.DrawLine(New _
                        Pen(Color.Black, 1), 60, 184, 720, 184)
        'Tabela - Desenha  a linha acima 
        e.Graphics.DrawLine(New _
                        Pen(Color.Black, 2), 60, 188, 720, 188)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)

        e.Graphics.DrawString("Cliente:  ", Fonte, _
        Brushes.Black, 100, 220)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        ' Name and phone share one line, joined by a dash, to the right of the bold label.
        e.Graphics.DrawString(txtNomeCliente.Text + _
                              "  -  " + _
                              txtTelefone.Text, Fonte, _
                              Brushes.Black, 250, 220)

        e.Graphics.DrawLine(New _
                                Pen(Color.Black, 1), 100, 240, 700, 240)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString("Data Entrega: ", Fonte, _
                    Brushes.Black, 100, 260)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        ' Same "D" and "t" patterns as the saved file, so the printout matches the stored text in
        ' the same culture.
        e.Graphics.DrawString(dtpDataEntrega.Value.ToString("D"), Fonte, _
                    Brushes.Black, 250, 260)

        e.Graphics.DrawLine(New _
                                Pen(Color.Black, 1), 100, 280, 700, 280)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString("Hora Entrega: ", Fonte, _
                        Brushes.Black, 520, 260)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)

        ' The time sits on the same row as the delivery date, in a right-hand column starting at
        ' 520.
        e.Graphics.DrawString(dtpHoraEntrega.Value.ToString("t"), Fonte, _
                    Brushes.Black, 650, 260)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString("Data Esperada:    ", Fonte, _
                    Brushes.Black, 100, 300)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(dtpDataEsperada.Value.ToString("D"), Fonte, _
                    Brushes.Black, 250, 300)



        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)

        e.Graphics.DrawString("Hora Esperada: ", Fonte, _
                    Brushes.Black, 520, 300)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)

        e.Graphics.DrawString(dtpHoraEsperada.Value.ToString("t"), Fonte, _
                    Brushes.Black, 650, 300)

        e.Graphics.DrawLine(New _
                        Pen(Color.Black, 2), 100, 320, 700, 320)


        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString("Tipo Item", Fonte, _
                    Brushes.Black, 140, 350)
        e.Graphics.DrawString("Preço", Fonte, _
                    Brushes.Black, 300, 350)
        e.Graphics.DrawString("Quantidade", Fonte, _
                    Brushes.Black, 405, 350)
        e.Graphics.DrawString("Sub-Total", Fonte, _
                    Brushes.Black, 500, 350)


        e.Graphics.DrawLine(New Pen(Color.Black, 2), 140, 370, 640, 370)

        Dim drwFormat As StringFormat
        drwFormat = New StringFormat
        ' Far alignment makes the given x the right edge of the text. Prices, quantities and
        ' subtotals therefore line up on their last digit at 350, 440 and 550.
        drwFormat.Alignment = StringAlignment.Far

        ' Rows 1 and 2 carry fixed labels because their prices are the fixed defaults set by Nova
        ' Ordem and Limpar. Fonte is still bold from the header row here.
        e.Graphics.DrawString("Camisas", Fonte, _
                    Brushes.Black, 150, 380)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco1.Text, Fonte, _
                    Brushes.Black, 350, 380, drwFormat)
        e.Graphics.DrawString(txtQtd1.Text, Fonte, _
                    Brushes.Black, 440, 380, drwFormat)
        e.Graphics.DrawString(txtSubTotal1.Text, Fonte, _
                    Brushes.Black, 550, 380, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 140, 400, 640, 400)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString("Calças", Fonte, _
                    Brushes.Black, 150, 410)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco2.Text, Fonte, _
                    Brushes.Black, 350, 410, drwFormat)
        e.Graphics.DrawString(txtQtd2.Text, Fonte, _
                    Brushes.Black, 440, 410, drwFormat)
        e.Graphics.DrawString(txtSubTotal2.Text, Fonte, _
                    Brushes.Black, 550, 410, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 140, 430, 640, 430)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        ' A row whose combo says "Nenhum" still prints, with that word as its label and the zeros
        ' that ControlLeave assigned.
        e.Graphics.DrawString(cboItens1.Text, Fonte, _
                    Brushes.Black, 150, 440)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco3.Text, Fonte, _
                    Brushes.Black, 350, 440, drwFormat)
        e.Graphics.DrawString(txtQtd3.Text, Fonte, _
                            Brushes.Black, 440, 440, drwFormat)
        e.Graphics.DrawString(txtSubTotal3.Text, Fonte, _
                    Brushes.Black, 550, 440, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 140, 460, 640, 460)
        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString(cboItens2.Text, Fonte, _
                    Brushes.Black, 150, 470)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco4.Text, Fonte, _
                    Brushes.Black, 350, 470, drwFormat)
        e.Graphics.DrawString(txtQtd4.Text, Fonte, _
                            Brushes.Black, 440, 470, drwFormat)
        e.Graphics.DrawString(txtSubTotal4.Text, Fonte, _
                    Brushes.Black, 550, 470, drwFormat)


        e.Graphics.DrawLine(New Pen(Color.Black, 1), 140, 490, 640, 490)
        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString(cboItens3.Text, Fonte, _
                    Brushes.Black, 150, 500)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco5.Text, Fonte, _
                    Brushes.Black, 350, 500, drwFormat)
        e.Graphics.DrawString(txtQtd5.Text, Fonte, _
                       Brushes.Black, 440, 500, drwFormat)
        e.Graphics.DrawString(txtSubTotal5.Text, Fonte, _
                    Brushes.Black, 550, 500, drwFormat)


        e.Graphics.DrawLine(New Pen(Color.Black, 1), 140, 520, 640, 520)
        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString(cboItens4.Text, Fonte, _
                    Brushes.Black, 150, 530)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco6.Text, Fonte, _
                    Brushes.Black, 350, 530, drwFormat)
        e.Graphics.DrawString(txtQtd6.Text, Fonte, _
                     Brushes.Black, 440, 530, drwFormat)
        e.Graphics.DrawString(txtSubTotal6.Text, Fonte, _
                    Brushes.Black, 550, 530, drwFormat)


        ' A thicker rule above the last item row, with a matching one below it at 580, closes the
        ' item table.
        e.Graphics.DrawLine(New Pen(Color.Black, 2), 140, 550, 640, 550)
        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        e.Graphics.DrawString(cboItens5.Text, Fonte, _
                    Brushes.Black, 150, 560)
        Fonte = New Font("Times New Roman", 12, FontStyle.Regular)
        e.Graphics.DrawString(txtPreco7.Text, Fonte, _
                    Brushes.Black, 350, 560, drwFormat)
        e.Graphics.DrawString(txtQtd7.Text, Fonte, _
                       Brushes.Black, 440, 560, drwFormat)
        e.Graphics.DrawString(txtSubTotal7.Text, Fonte, _
                    Brushes.Black, 550, 560, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 140, 580, 640, 580)

        Fonte = New Font("Times New Roman", 12, FontStyle.Bold)
        ' Summary block printed in a smaller 10-point font under its own heading.
        e.Graphics.DrawString("Resumo da Ordem de Serviço", Fonte, _
                    Brushes.Black, 280, 640)

        e.Graphics.DrawLine(New Pen(Color.Black, 2), 220, 680, 560, 680)
        Fonte = New Font("Times New Roman", 10, FontStyle.Bold)
        e.Graphics.DrawString("Valor Total:", Fonte, _
                    Brushes.Black, 260, 700)
        Fonte = New Font("Times New Roman", 10, FontStyle.Regular)
        ' Totals are printed exactly as the text boxes hold them. The surcharge line shows the
        ' percentage typed, not the computed amount.
        e.Graphics.DrawString(txtValorTotal.Text, Fonte, _
                    Brushes.Black, 440, 700, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 220, 680, 560, 680)
        Fonte = New Font("Times New Roman", 10, FontStyle.Bold)
        e.Graphics.DrawString("Desconto:", Fonte, _
                    Brushes.Black, 260, 720)
        Fonte = New Font("Times New Roman", 10, FontStyle.Regular)
        e.Graphics.DrawString(txtDesconto.Text, Fonte, _
                    Brushes.Black, 440, 720, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 220, 680, 560, 680)
        Fonte = New Font("Times New Roman", 10, FontStyle.Bold)
        e.Graphics.DrawString("Acréscimo :", Fonte, _
                    Brushes.Black, 260, 740)
        Fonte = New Font("Times New Roman", 10, FontStyle.Regular)
        e.Graphics.DrawString(txtAcrescimo.Text, Fonte, _
                    Brushes.Black, 440, 740, drwFormat)

        e.Graphics.DrawLine(New Pen(Color.Black, 1), 220, 680, 560, 680)
        Fonte = New Font("Times New Roman", 10, FontStyle.Bold)
        e.Graphics.DrawString("Valor Pagar:", Fonte, _
                    Brushes.Black, 260, 760)
        Fonte = New Font("Times New Roman", 10, FontStyle.Regular)
        e.Graphics.DrawString(txtValorPagar.Text, Fonte, _
                    Brushes.Black, 440, 760, drwFormat)


        ' Heavy rule across the summary block, drawn over the same segment as the thin rules above
        ' it.
        e.Graphics.DrawLine(New Pen(Color.Black, 2), 220, 680, 560, 680)

    End Sub

    ''' <summary>
    ''' Makes the state explicit at start-up: nothing can be saved until Nova Ordem is clicked.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.IsNovaOrdemServico = False
    End Sub

End Class
