<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests share Application.OpenForms and run message loops on the calling thread, which is why
''' the assembly-level attribute above turns off test parallelization.
''' </summary>
Public Class Form1Tests

    ' Answers the next modal dialog titled title as a person would: fill types into it, then the button is pressed.
    Private Shared Sub Answer(title As String, button As String, Optional fill As Action(Of Form) = Nothing)
        ' A Windows Forms timer ticks through whichever message loop is running, including the
        ' modal dialog's own loop. So Answer must be called before the click that opens the dialog
        ' and blocks, and it checks every 100 ms until a form with that title appears.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = title)
                If dialog Is Nothing Then Return
                ' Disposing stops the timer, so each call answers exactly one dialog; the next
                ' dialog needs another Answer call.
                timer.Dispose()
                If fill IsNot Nothing Then fill(dialog)
                ' First throws if the dialog has no button with this exact text.
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
            End Sub
        timer.Start()
    End Sub

    ' Starts the program as its Main does, calls onMainForm with the window once it is up, and returns when the program ends.
    Private Shared Sub RunProgram(onMainForm As Action(Of Form1))
        ' Same polling idea as Answer: the tick runs inside the loop that app.Run starts, because
        ' Run does not return until the program ends.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Dispose()
                ' Single fails unless exactly one Form1 is open when the first tick fires.
                onMainForm(Application.OpenForms.OfType(Of Form1)().Single())
            End Sub
        timer.Start()
        Dim app As New Global.LocalizaDestacaTexto_RichTextBox.My.MyApplication()
        app.Run(New String() {})
    End Sub

    <Fact>
    Public Sub StartShowsForm1WithArquivosMenuAndEndsWhenItCloses()
        Dim visible As Boolean
        Dim menu As String = Nothing
        RunProgram(Sub(form)
                       visible = form.Visible
                       Dim arquivos = CType(form.MainMenuStrip.Items(0), ToolStripMenuItem)
                       menu = arquivos.Text & ":" & String.Join(",", arquivos.DropDownItems.OfType(Of ToolStripMenuItem)().Select(Function(i) i.Text))
                       form.Close()
                   End Sub)
        Assert.True(visible)
        ' The first top-level item's text, a colon, then its sub-item texts joined by commas.
        Assert.Equal("Arquivos:Abrir,Localizar,Sair", menu)
        ' Closing the main form ends Run, so no form may remain open.
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub AbrirShowsTheChosenFileAndCancelKeepsTheText()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "abrir-teste.txt")
        Dim content As String = "Olá, mundo" & vbLf & "Ação e coração"
        File.WriteAllText(path, content)
        Using form As New Form1()
            form.Show()
            ' The path is typed into the first combo box whose style is DropDown, then Open is
            ' pressed.
            Answer("Open", "Open", Sub(dialog) dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path)
            form.mnuAbrir.PerformClick()
            Assert.Equal(content, form.rtb1.Text)

            ' Cancelling must leave the text loaded by the first Abrir.
            Answer("Open", "Cancel")
            form.mnuAbrir.PerformClick()
            Assert.Equal(content, form.rtb1.Text)
        End Using
        File.Delete(path)
    End Sub

    ' Puts text in the window, then runs Localizar and answers its InputBox with reply.
    Private Shared Sub Localizar(form As Form1, text As String, reply As String)
        form.rtb1.Text = text
        ' The Procurar dialog must hold exactly one TextBox, or Single throws.
        Answer("Procurar", "OK", Sub(dialog) dialog.Controls.OfType(Of TextBox)().Single().Text = reply)
        form.mnuLocalizar.PerformClick()
    End Sub

    <Fact>
    Public Sub LocalizarMarksEachMatchOfTheExactTextUpToTheLast()
        Using form As New Form1()
            form.Show()
            Localizar(form, "Mundo mundo", "mundo")
            ' The match is case-sensitive, so "Mundo" at 0 is skipped; "mundo" at 6 with length 5
            ' is the last match and stays selected.
            Assert.Equal({6, 5}, {form.rtb1.SelectionStart, form.rtb1.SelectionLength})
            Assert.Equal(Drawing.Color.Orange, form.rtb1.SelectionBackColor)
            Assert.Equal("Mundo mundo", form.rtb1.Text)

            ' Overlapping matches: "aa" in "aaa" is marked at 0 and at 1.
            Localizar(form, "aaa", "aa")
            Assert.Equal({1, 2}, {form.rtb1.SelectionStart, form.rtb1.SelectionLength})
        End Using
    End Sub

    <Fact>
    Public Sub LocalizarOfAnAbsentOrEmptyTextChangesNothing()
        Using form As New Form1()
            form.Show()
            Localizar(form, "Olá mundo", "xyz")
            Assert.Equal("Olá mundo", form.rtb1.Text)
            ' An empty reply must leave the text as it was, as with an absent one.
            Localizar(form, "Olá mundo", "")
            Assert.Equal("Olá mundo", form.rtb1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SairClosesTheWindowAndEndsTheProgram()
        Dim window As Form1 = Nothing
        RunProgram(Sub(form)
                       window = form
                       form.mnuSair.PerformClick()
                   End Sub)
        ' Sair must both hide the window and end Run.
        Assert.False(window.Visible)
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
