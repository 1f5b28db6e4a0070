''' <summary>
''' Menu handlers that load a chosen file's text into rtb1, highlight in orange each case-sensitive
''' occurrence of a string the user types, and close the application.
''' </summary>
Public Class Form1

    Private Sub mnuAbrir_Click(sender As Object, e As EventArgs) Handles mnuAbrir.Click
        Dim vopen As OpenFileDialog = New OpenFileDialog
        If (vopen.ShowDialog = Windows.Forms.DialogResult.OK) Then
            rtb1.Text = My.Computer.FileSystem.ReadAllText(vopen.FileName)
        End If

    End Sub

    Private Sub mnuLocalizar_Click(sender As Object, e As EventArgs) Handles mnuLocalizar.Click
        rtb1.Text = rtb1.Text
        Dim vTexto, vTitulo, vResposta As String
        vTexto = "Informe o Texto "
        vTitulo = "Procurar"
        vResposta = ""
        Dim myX As Integer = 750
        Dim myY As Integer = 400
        vResposta = InputBox(vTexto, vTitulo, vResposta, myX, myY)
        Dim index As Integer = 0

        ' Cancelling the prompt or entering only whitespace skips the search.
        If Not String.IsNullOrWhiteSpace(vResposta) Then
            Do While (index <= rtb1.Text.LastIndexOf(vResposta))
                rtb1.Select(rtb1.Find(vResposta, index, rtb1.TextLength, RichTextBoxFinds.MatchCase), vResposta.Length)
                rtb1.SelectionBackColor = Color.Orange
                ' Restarting one character after the current match also catches overlapping ones:
                ' searching "aa" in "aaa" highlights positions 0 and 1, then stops because 2
                ' exceeds the last match at 1.
                index = rtb1.Text.IndexOf(vResposta, index) + 1
            Loop
        End If

    End Sub

    Private Sub mnuSair_Click(sender As Object, e As EventArgs) Handles mnuSair.Click
        Application.Exit()
    End Sub

End Class
