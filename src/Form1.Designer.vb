<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNumeroOS = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.dtpHoraRetirada = New System.Windows.Forms.DateTimePicker
        Me.dtpDataRetirada = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboEstadoServico = New System.Windows.Forms.ComboBox
        Me.dtpHoraEsperada = New System.Windows.Forms.DateTimePicker
        Me.dtpHoraEntrega = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpDataEsperada = New System.Windows.Forms.DateTimePicker
        Me.dtpDataEntrega = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTelefone = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNomeCliente = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnNovaOrdem = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtSubTotal7 = New System.Windows.Forms.TextBox
        Me.txtQtd7 = New System.Windows.Forms.TextBox
        Me.txtPreco7 = New System.Windows.Forms.TextBox
        Me.cboItens5 = New System.Windows.Forms.ComboBox
        Me.txtSubTotal6 = New System.Windows.Forms.TextBox
        Me.txtQtd6 = New System.Windows.Forms.TextBox
        Me.txtPreco6 = New System.Windows.Forms.TextBox
        Me.txtSubTotal5 = New System.Windows.Forms.TextBox
        Me.txtQtd5 = New System.Windows.Forms.TextBox
        Me.txtPreco5 = New System.Windows.Forms.TextBox
        Me.txtSubTotal4 = New System.Windows.Forms.TextBox
        Me.txtQtd4 = New System.Windows.Forms.TextBox
        Me.txtPreco4 = New System.Windows.Forms.TextBox
        Me.txtSubTotal3 = New System.Windows.Forms.TextBox
        Me.txtQtd3 = New System.Windows.Forms.TextBox
        Me.txtPreco3 = New System.Windows.Forms.TextBox
        Me.cboItens4 = New System.Windows.Forms.ComboBox
        Me.cboItens3 = New System.Windows.Forms.ComboBox
        Me.cboItens2 = New System.Windows.Forms.ComboBox
        Me.cboItens1 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSubTotal2 = New System.Windows.Forms.TextBox
        Me.txtQtd2 = New System.Windows.Forms.TextBox
        Me.txtPreco2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSubTotal1 = New System.Windows.Forms.TextBox
        Me.txtQtd1 = New System.Windows.Forms.TextBox
        Me.txtPreco1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtValorPagar = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtAcrescimo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDesconto = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtValorTotal = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnVisualizar = New System.Windows.Forms.Button
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.btnEncerrar = New System.Windows.Forms.Button
        Me.btnAbrir = New System.Windows.Forms.Button
        Me.btnLimpar = New System.Windows.Forms.Button
        Me.btnSalvar = New System.Windows.Forms.Button
        Me.prntDialog = New System.Windows.Forms.PrintDialog
        Me.prntVisualizarDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.ImprimirDocumento = New System.Drawing.Printing.PrintDocument
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNumeroOS)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.dtpHoraRetirada)
        Me.GroupBox1.Controls.Add(Me.dtpDataRetirada)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cboEstadoServico)
        Me.GroupBox1.Controls.Add(Me.dtpHoraEsperada)
        Me.GroupBox1.Controls.Add(Me.dtpHoraEntrega)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpDataEsperada)
        Me.GroupBox1.Controls.Add(Me.dtpDataEntrega)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtTelefone)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNomeCliente)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(570, 241)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Identificação Cliente-Serviço"
        '
        'txtNumeroOS
        '
        Me.txtNumeroOS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroOS.ForeColor = System.Drawing.Color.Blue
        Me.txtNumeroOS.Location = New System.Drawing.Point(260, 23)
        Me.txtNumeroOS.Name = "txtNumeroOS"
        Me.txtNumeroOS.Size = New System.Drawing.Size(157, 21)
        Me.txtNumeroOS.TabIndex = 19
        Me.txtNumeroOS.Text = "1001"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(99, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(155, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Número Ordem de Serviço"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(334, 209)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "Hora Retirada"
        '
        'dtpHoraRetirada
        '
        Me.dtpHoraRetirada.Format = System.Windows.Forms.DateTimePickerFormat.[Time]
        Me.dtpHoraRetirada.Location = New System.Drawing.Point(412, 203)
        Me.dtpHoraRetirada.Name = "dtpHoraRetirada"
        Me.dtpHoraRetirada.Size = New System.Drawing.Size(143, 20)
        Me.dtpHoraRetirada.TabIndex = 16
        '
        'dtpDataRetirada
        '
        Me.dtpDataRetirada.Location = New System.Drawing.Point(102, 204)
        Me.dtpDataRetirada.Name = "dtpDataRetirada"
        Me.dtpDataRetirada.Size = New System.Drawing.Size(217, 20)
        Me.dtpDataRetirada.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 210)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Data Retirada"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 174)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Estado Serviço"
        '
        'cboEstadoServico
        '
        Me.cboEstadoServico.FormattingEnabled = True
        Me.cboEstadoServico.Items.AddRange(New Object() {"Não esta pronta", "Esta sendo preparada", "Esta pronta"})
        Me.cboEstadoServico.Location = New System.Drawing.Point(102, 168)
        Me.cboEstadoServico.Name = "cboEstadoServico"
        Me.cboEstadoServico.Size = New System.Drawing.Size(217, 21)
        Me.cboEstadoServico.TabIndex = 12
        '
        'dtpHoraEsperada
        '
        Me.dtpHoraEsperada.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHoraEsperada.Location = New System.Drawing.Point(412, 131)
        Me.dtpHoraEsperada.Name = "dtpHoraEsperada"
        Me.dtpHoraEsperada.Size = New System.Drawing.Size(143, 20)
        Me.dtpHoraEsperada.TabIndex = 11
        '
        'dtpHoraEntrega
        '
        Me.dtpHoraEntrega.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpHoraEntrega.Location = New System.Drawing.Point(412, 97)
        Me.dtpHoraEntrega.Name = "dtpHoraEntrega"
        Me.dtpHoraEntrega.Size = New System.Drawing.Size(143, 20)
        Me.dtpHoraEntrega.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(333, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Hora Esperada"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(333, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Hora Entrega"
        '
        'dtpDataEsperada
        '
        Me.dtpDataEsperada.Location = New System.Drawing.Point(102, 133)
        Me.dtpDataEsperada.Name = "dtpDataEsperada"
        Me.dtpDataEsperada.Size = New System.Drawing.Size(217, 20)
        Me.dtpDataEsperada.TabIndex = 7
        '
        'dtpDataEntrega
        '
        Me.dtpDataEntrega.Location = New System.Drawing.Point(102, 97)
        Me.dtpDataEntrega.Name = "dtpDataEntrega"
        Me.dtpDataEntrega.Size = New System.Drawing.Size(217, 20)
        Me.dtpDataEntrega.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Data Esperada"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data Entrega"
        '
        'txtTelefone
        '
        Me.txtTelefone.Location = New System.Drawing.Point(412, 59)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(143, 20)
        Me.txtTelefone.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(333, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Telefone"
        '
        'txtNomeCliente
        '
        Me.txtNomeCliente.Location = New System.Drawing.Point(102, 57)
        Me.txtNomeCliente.Name = "txtNomeCliente"
        Me.txtNomeCliente.Size = New System.Drawing.Size(217, 20)
        Me.txtNomeCliente.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome do Cliente"
        '
        'btnNovaOrdem
        '
        Me.btnNovaOrdem.Location = New System.Drawing.Point(24, 22)
        Me.btnNovaOrdem.Name = "btnNovaOrdem"
        Me.btnNovaOrdem.Size = New System.Drawing.Size(75, 30)
        Me.btnNovaOrdem.TabIndex = 20
        Me.btnNovaOrdem.Text = "Nova Ordem"
        Me.btnNovaOrdem.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSubTotal7)
        Me.GroupBox2.Controls.Add(Me.txtQtd7)
        Me.GroupBox2.Controls.Add(Me.txtPreco7)
        Me.GroupBox2.Controls.Add(Me.cboItens5)
        Me.GroupBox2.Controls.Add(Me.txtSubTotal6)
        Me.GroupBox2.Controls.Add(Me.txtQtd6)
        Me.GroupBox2.Controls.Add(Me.txtPreco6)
        Me.GroupBox2.Controls.Add(Me.txtSubTotal5)
        Me.GroupBox2.Controls.Add(Me.txtQtd5)
        Me.GroupBox2.Controls.Add(Me.txtPreco5)
        Me.GroupBox2.Controls.Add(Me.txtSubTotal4)
        Me.GroupBox2.Controls.Add(Me.txtQtd4)
        Me.GroupBox2.Controls.Add(Me.txtPreco4)
        Me.GroupBox2.Controls.Add(Me.txtSubTotal3)
        Me.GroupBox2.Controls.Add(Me.txtQtd3)
        Me.GroupBox2.Controls.Add(Me.txtPreco3)
        Me.GroupBox2.Controls.Add(Me.cboItens4)
        Me.GroupBox2.Controls.Add(Me.cboItens3)
        Me.GroupBox2.Controls.Add(Me.cboItens2)
        Me.GroupBox2.Controls.Add(Me.cboItens1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtSubTotal2)
        Me.GroupBox2.Controls.Add(Me.txtQtd2)
        Me.GroupBox2.Controls.Add(Me.txtPreco2)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtSubTotal1)
        Me.GroupBox2.Controls.Add(Me.txtQtd1)
        Me.GroupBox2.Controls.Add(Me.txtPreco1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 260)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox2.Size = New System.Drawing.Size(370, 265)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Processamento do Serviço"
        '
        'txtSubTotal7
        '
        Me.txtSubTotal7.Location = New System.Drawing.Point(300, 228)
        Me.txtSubTotal7.Name = "txtSubTotal7"
        Me.txtSubTotal7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubTotal7.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal7.TabIndex = 31
        Me.txtSubTotal7.Text = "0,00"
        '
        'txtQtd7
        '
        Me.txtQtd7.Location = New System.Drawing.Point(250, 228)
        Me.txtQtd7.MaxLength = 999
        Me.txtQtd7.Name = "txtQtd7"
        Me.txtQtd7.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd7.TabIndex = 30
        Me.txtQtd7.Text = "0"
        '
        'txtPreco7
        '
        Me.txtPreco7.Location = New System.Drawing.Point(178, 229)
        Me.txtPreco7.Name = "txtPreco7"
        Me.txtPreco7.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco7.TabIndex = 29
        Me.txtPreco7.Text = "0,00"
        '
        'cboItens5
        '
        Me.cboItens5.FormattingEnabled = True
        Me.cboItens5.Items.AddRange(New Object() {"Nenhum", "Vestido", "Saia curta", "Saia Longa", "Terno", "Blazer", "Blusa", "Camisa de seda", "Casaco ", "Casaco de Couro", "Jaqueta", "Sueter", "Camiseta", "Calça Jeans"})
        Me.cboItens5.Location = New System.Drawing.Point(22, 230)
        Me.cboItens5.Name = "cboItens5"
        Me.cboItens5.Size = New System.Drawing.Size(141, 21)
        Me.cboItens5.TabIndex = 28
        '
        'txtSubTotal6
        '
        Me.txtSubTotal6.Location = New System.Drawing.Point(300, 202)
        Me.txtSubTotal6.Name = "txtSubTotal6"
        Me.txtSubTotal6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubTotal6.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal6.TabIndex = 27
        Me.txtSubTotal6.Text = "0,00"
        '
        'txtQtd6
        '
        Me.txtQtd6.Location = New System.Drawing.Point(250, 202)
        Me.txtQtd6.MaxLength = 999
        Me.txtQtd6.Name = "txtQtd6"
        Me.txtQtd6.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd6.TabIndex = 26
        Me.txtQtd6.Text = "0"
        '
        'txtPreco6
        '
        Me.txtPreco6.Location = New System.Drawing.Point(178, 200)
        Me.txtPreco6.Name = "txtPreco6"
        Me.txtPreco6.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco6.TabIndex = 25
        Me.txtPreco6.Text = "0,00"
        '
        'txtSubTotal5
        '
        Me.txtSubTotal5.Location = New System.Drawing.Point(300, 172)
        Me.txtSubTotal5.Name = "txtSubTotal5"
        Me.txtSubTotal5.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal5.TabIndex = 24
        Me.txtSubTotal5.Text = "0,00"
        '
        'txtQtd5
        '
        Me.txtQtd5.Location = New System.Drawing.Point(250, 172)
        Me.txtQtd5.MaxLength = 999
        Me.txtQtd5.Name = "txtQtd5"
        Me.txtQtd5.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd5.TabIndex = 23
        Me.txtQtd5.Text = "0"
        '
        'txtPreco5
        '
        Me.txtPreco5.Location = New System.Drawing.Point(178, 171)
        Me.txtPreco5.Name = "txtPreco5"
        Me.txtPreco5.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco5.TabIndex = 22
        Me.txtPreco5.Text = "0,00"
        '
        'txtSubTotal4
        '
        Me.txtSubTotal4.Location = New System.Drawing.Point(300, 146)
        Me.txtSubTotal4.Name = "txtSubTotal4"
        Me.txtSubTotal4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubTotal4.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal4.TabIndex = 21
        Me.txtSubTotal4.Text = "0,00"
        '
        'txtQtd4
        '
        Me.txtQtd4.Location = New System.Drawing.Point(250, 146)
        Me.txtQtd4.MaxLength = 999
        Me.txtQtd4.Name = "txtQtd4"
        Me.txtQtd4.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd4.TabIndex = 20
        Me.txtQtd4.Text = "0"
        '
        'txtPreco4
        '
        Me.txtPreco4.Location = New System.Drawing.Point(178, 142)
        Me.txtPreco4.Name = "txtPreco4"
        Me.txtPreco4.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco4.TabIndex = 19
        Me.txtPreco4.Text = "0,00"
        '
        'txtSubTotal3
        '
        Me.txtSubTotal3.Location = New System.Drawing.Point(300, 116)
        Me.txtSubTotal3.Name = "txtSubTotal3"
        Me.txtSubTotal3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubTotal3.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal3.TabIndex = 18
        Me.txtSubTotal3.Text = "0,00"
        '
        'txtQtd3
        '
        Me.txtQtd3.Location = New System.Drawing.Point(250, 116)
        Me.txtQtd3.MaxLength = 999
        Me.txtQtd3.Name = "txtQtd3"
        Me.txtQtd3.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd3.TabIndex = 17
        Me.txtQtd3.Text = "0"
        '
        'txtPreco3
        '
        Me.txtPreco3.Location = New System.Drawing.Point(178, 113)
        Me.txtPreco3.Name = "txtPreco3"
        Me.txtPreco3.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco3.TabIndex = 16
        Me.txtPreco3.Text = "0,00"
        '
        'cboItens4
        '
        Me.cboItens4.FormattingEnabled = True
        Me.cboItens4.Items.AddRange(New Object() {"Nenhum", "Vestido", "Saia curta", "Saia Longa", "Terno", "Blazer", "Blusa", "Camisa de seda", "Casaco ", "Casaco de Couro", "Jaqueta", "Sueter", "Camiseta", "Calça Jeans"})
        Me.cboItens4.Location = New System.Drawing.Point(22, 202)
        Me.cboItens4.Name = "cboItens4"
        Me.cboItens4.Size = New System.Drawing.Size(141, 21)
        Me.cboItens4.TabIndex = 15
        '
        'cboItens3
        '
        Me.cboItens3.FormattingEnabled = True
        Me.cboItens3.Items.AddRange(New Object() {"Nenhum", "Vestido", "Saia curta", "Saia Longa", "Terno", "Blazer", "Blusa", "Camisa de seda", "Casaco ", "Casaco de Couro", "Jaqueta", "Sueter", "Camiseta", "Calça Jeans"})
        Me.cboItens3.Location = New System.Drawing.Point(22, 173)
        Me.cboItens3.Name = "cboItens3"
        Me.cboItens3.Size = New System.Drawing.Size(141, 21)
        Me.cboItens3.TabIndex = 14
        '
        'cboItens2
        '
        Me.cboItens2.FormattingEnabled = True
        Me.cboItens2.Items.AddRange(New Object() {"Nenhum", "Vestido", "Saia curta", "Saia Longa", "Terno", "Blazer", "Blusa", "Camisa de seda", "Casaco ", "Casaco de Couro", "Jaqueta", "Sueter", "Camiseta", "Calça Jeans"})
        Me.cboItens2.Location = New System.Drawing.Point(22, 144)
        Me.cboItens2.Name = "cboItens2"
        Me.cboItens2.Size = New System.Drawing.Size(141, 21)
        Me.cboItens2.TabIndex = 13
        '
        'cboItens1
        '
        Me.cboItens1.FormattingEnabled = True
        Me.cboItens1.Items.AddRange(New Object() {"Nenhum", "Vestido", "Saia curta", "Saia Longa", "Terno", "Blazer", "Blusa", "Camisa de seda", "Casaco ", "Casaco de Couro", "Jaqueta", "Sueter", "Camiseta", "Calça Jeans"})
        Me.cboItens1.Location = New System.Drawing.Point(22, 114)
        Me.cboItens1.Name = "cboItens1"
        Me.cboItens1.Size = New System.Drawing.Size(141, 21)
        Me.cboItens1.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Calças"
        '
        'txtSubTotal2
        '
        Me.txtSubTotal2.Location = New System.Drawing.Point(300, 84)
        Me.txtSubTotal2.Name = "txtSubTotal2"
        Me.txtSubTotal2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubTotal2.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal2.TabIndex = 10
        Me.txtSubTotal2.Text = "0,00"
        '
        'txtQtd2
        '
        Me.txtQtd2.Location = New System.Drawing.Point(250, 84)
        Me.txtQtd2.MaxLength = 999
        Me.txtQtd2.Name = "txtQtd2"
        Me.txtQtd2.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd2.TabIndex = 9
        Me.txtQtd2.Text = "0"
        '
        'txtPreco2
        '
        Me.txtPreco2.Location = New System.Drawing.Point(178, 84)
        Me.txtPreco2.Name = "txtPreco2"
        Me.txtPreco2.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco2.TabIndex = 8
        Me.txtPreco2.Text = "0,00"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(19, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Camisas"
        '
        'txtSubTotal1
        '
        Me.txtSubTotal1.Location = New System.Drawing.Point(300, 54)
        Me.txtSubTotal1.Name = "txtSubTotal1"
        Me.txtSubTotal1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSubTotal1.Size = New System.Drawing.Size(64, 20)
        Me.txtSubTotal1.TabIndex = 6
        Me.txtSubTotal1.Text = "0,00"
        '
        'txtQtd1
        '
        Me.txtQtd1.Location = New System.Drawing.Point(250, 54)
        Me.txtQtd1.MaxLength = 999
        Me.txtQtd1.Name = "txtQtd1"
        Me.txtQtd1.Size = New System.Drawing.Size(36, 20)
        Me.txtQtd1.TabIndex = 5
        Me.txtQtd1.Text = "0"
        '
        'txtPreco1
        '
        Me.txtPreco1.Location = New System.Drawing.Point(178, 55)
        Me.txtPreco1.Name = "txtPreco1"
        Me.txtPreco1.Size = New System.Drawing.Size(56, 20)
        Me.txtPreco1.TabIndex = 4
        Me.txtPreco1.Text = "0,00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(297, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 15)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Sub-Total"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(247, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 15)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Qtde"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(175, 29)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Preço"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Tipo do Item"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.txtValorPagar)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtAcrescimo)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtDesconto)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtValorTotal)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Location = New System.Drawing.Point(390, 260)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 265)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Resumo do Serviço (Valores)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(19, 159)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(159, 89)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'txtValorPagar
        '
        Me.txtValorPagar.Location = New System.Drawing.Point(92, 122)
        Me.txtValorPagar.Name = "txtValorPagar"
        Me.txtValorPagar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorPagar.Size = New System.Drawing.Size(86, 20)
        Me.txtValorPagar.TabIndex = 7
        Me.txtValorPagar.Text = "0,00"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Valor a Pagar"
        '
        'txtAcrescimo
        '
        Me.txtAcrescimo.Location = New System.Drawing.Point(103, 84)
        Me.txtAcrescimo.Name = "txtAcrescimo"
        Me.txtAcrescimo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAcrescimo.Size = New System.Drawing.Size(75, 20)
        Me.txtAcrescimo.TabIndex = 5
        Me.txtAcrescimo.Text = "0,00"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Acréscimo"
        '
        'txtDesconto
        '
        Me.txtDesconto.Location = New System.Drawing.Point(103, 54)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDesconto.Size = New System.Drawing.Size(75, 20)
        Me.txtDesconto.TabIndex = 3
        Me.txtDesconto.Text = "0,00"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Desconto"
        '
        'txtValorTotal
        '
        Me.txtValorTotal.Location = New System.Drawing.Point(92, 24)
        Me.txtValorTotal.Name = "txtValorTotal"
        Me.txtValorTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValorTotal.Size = New System.Drawing.Size(86, 20)
        Me.txtValorTotal.TabIndex = 1
        Me.txtValorTotal.Text = "0,00"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Valor Total"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnVisualizar)
        Me.GroupBox4.Controls.Add(Me.btnNovaOrdem)
        Me.GroupBox4.Controls.Add(Me.btnImprimir)
        Me.GroupBox4.Controls.Add(Me.btnEncerrar)
        Me.GroupBox4.Controls.Add(Me.btnAbrir)
        Me.GroupBox4.Controls.Add(Me.btnLimpar)
        Me.GroupBox4.Controls.Add(Me.btnSalvar)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 529)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(570, 66)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Operações"
        '
        'btnVisualizar
        '
        Me.btnVisualizar.Location = New System.Drawing.Point(399, 22)
        Me.btnVisualizar.Name = "btnVisualizar"
        Me.btnVisualizar.Size = New System.Drawing.Size(75, 30)
        Me.btnVisualizar.TabIndex = 21
        Me.btnVisualizar.Text = "Visualizar"
        Me.btnVisualizar.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Location = New System.Drawing.Point(324, 22)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(75, 30)
        Me.btnImprimir.TabIndex = 5
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'btnEncerrar
        '
        Me.btnEncerrar.Location = New System.Drawing.Point(474, 22)
        Me.btnEncerrar.Name = "btnEncerrar"
        Me.btnEncerrar.Size = New System.Drawing.Size(75, 30)
        Me.btnEncerrar.TabIndex = 2
        Me.btnEncerrar.Text = "Encerrar"
        Me.btnEncerrar.UseVisualStyleBackColor = True
        '
        'btnAbrir
        '
        Me.btnAbrir.Location = New System.Drawing.Point(249, 22)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(75, 30)
        Me.btnAbrir.TabIndex = 1
        Me.btnAbrir.Text = "Abrir"
        Me.btnAbrir.UseVisualStyleBackColor = True
        '
        'btnLimpar
        '
        Me.btnLimpar.Location = New System.Drawing.Point(174, 22)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(75, 30)
        Me.btnLimpar.TabIndex = 0
        Me.btnLimpar.Text = "Limpar"
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(99, 22)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(75, 30)
        Me.btnSalvar.TabIndex = 0
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'prntDialog
        '
        Me.prntDialog.UseEXDialog = True
        '
        'prntVisualizarDialog
        '
        Me.prntVisualizarDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.prntVisualizarDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.prntVisualizarDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.prntVisualizarDialog.Enabled = True
        Me.prntVisualizarDialog.Icon = CType(resources.GetObject("prntVisualizarDialog.Icon"), System.Drawing.Icon)
        Me.prntVisualizarDialog.Name = "prntVisualizarDialog"
        Me.prntVisualizarDialog.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ClientSize = New System.Drawing.Size(591, 600)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lavanderia Lanvevio"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpHoraEsperada As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpHoraEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpDataEsperada As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNomeCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSubTotal7 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco7 As System.Windows.Forms.TextBox
    Friend WithEvents cboItens5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSubTotal6 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco6 As System.Windows.Forms.TextBox
    Friend WithEvents txtSubTotal5 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd5 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSubTotal4 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSubTotal3 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco3 As System.Windows.Forms.TextBox
    Friend WithEvents cboItens4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboItens3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboItens2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboItens1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal2 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal1 As System.Windows.Forms.TextBox
    Friend WithEvents txtQtd1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPreco1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtValorPagar As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtAcrescimo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDesconto As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtValorTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents btnSalvar As System.Windows.Forms.Button
    Friend WithEvents btnEncerrar As System.Windows.Forms.Button
    Friend WithEvents btnAbrir As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents dtpDataRetirada As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboEstadoServico As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtpHoraRetirada As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNumeroOS As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnNovaOrdem As System.Windows.Forms.Button
    Friend WithEvents prntDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents btnVisualizar As System.Windows.Forms.Button
    Friend WithEvents prntVisualizarDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ImprimirDocumento As System.Drawing.Printing.PrintDocument

End Class
