Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works in a temporary working directory of its own, where the orders folder that the
''' program names, C:\Lavanderia\Lanvevio\OS, is under Mono a folder of that literal name, and
''' with a Form1 shown, as the program shows it.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const PastaOrdens As String = "C:\Lavanderia\Lanvevio\OS"
    Private ReadOnly Anterior As String = Environment.CurrentDirectory
    Private ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Janela As Lavanderia.Form1

    Protected Sub New()
        Directory.CreateDirectory(Pasta)
        Environment.CurrentDirectory = Pasta
        Janela = New Lavanderia.Form1()
        Janela.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Janela.Dispose()
        Environment.CurrentDirectory = Anterior
        Directory.Delete(Pasta, True)
    End Sub

    ''' <summary>
    ''' Clicks the button, answering in turn each dialog that it opens, and returns their texts.
    ''' </summary>
    Protected Shared Function Clicar(botao As Button, ParamArray respostas() As Object) As List(Of String)
        Using dialogos As New Dialogos(respostas)
            botao.PerformClick()
            Return dialogos.Textos
        End Using
    End Function

    ''' <summary>
    ''' Types the text into the box and leaves it, focus moving on to the next box.
    ''' </summary>
    Protected Function Digitar(caixa As Control, texto As String) As List(Of String)
        Using dialogos As New Dialogos({})
            caixa.Focus()
            caixa.Text = texto
            Janela.txtNumeroOS.Focus()
            Return dialogos.Textos
        End Using
    End Function

End Class

''' <summary>
''' Answers the modal dialogs opened while it lives: a WinForms Timer on the test thread ticks in
''' the dialog's own message loop, notes its text (a Mono message box keeps it in its private field
''' msgbox_text) and answers with the next answer given, Cancel when none is left. A message box
''' closes with that DialogResult; another dialog gets its OK or Cancel button pressed; an
''' Action(Of Form) is run on the dialog, which is then closed.
''' </summary>
Friend NotInheritable Class Dialogos
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Private ReadOnly Respostas As Queue(Of Object)
    Private ReadOnly Vistas As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
    Private WithEvents Relogio As New Timer With {.Interval = 100, .Enabled = True}

    Public Sub New(respostas As Object())
        Me.Respostas = New Queue(Of Object)(respostas)
    End Sub

    Private Sub Responder(sender As Object, e As EventArgs) Handles Relogio.Tick
        Dim dialogo As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso Not Vistas.Contains(f))
        If dialogo Is Nothing Then Return
        Vistas.Add(dialogo)
        Dim texto As FieldInfo = dialogo.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Textos.Add(If(texto Is Nothing, dialogo.Text, texto.GetValue(dialogo)))
        Dim resposta As Object = If(Respostas.Count > 0, Respostas.Dequeue(), DialogResult.Cancel)
        If TypeOf resposta Is Action(Of Form) Then
            DirectCast(resposta, Action(Of Form))(dialogo)
            dialogo.Close()
        ElseIf texto IsNot Nothing Then
            dialogo.DialogResult = resposta
        ElseIf resposta = DialogResult.OK Then
            dialogo.AcceptButton.PerformClick()
        Else
            dialogo.CancelButton.PerformClick()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Relogio.Dispose()
    End Sub

End Class
