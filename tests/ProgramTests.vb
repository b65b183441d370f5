''' <summary>
''' Tests the program as a whole: start-up through the assembly's entry point, and the About, site
''' and help windows from the menu. Each window is inspected inside Answering's look callback before
''' it is answered, since it is closed by the time the action returns.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub StartingTheProgramShowsZeroAndClosingItEndsTheRun()
        Dim shown As String = Nothing
        Dim entry = GetType(Scientific_Calculator2.Form1).Assembly.EntryPoint
        ' With no answers queued, the timer closes Form1, which ends the message loop so that
        ' Invoke returns.
        Answering(Sub() entry.Invoke(Nothing, New Object() {New String() {}}), _
                  Sub(window) shown = window.GetType().Name & " " & Screen(window))
        Assert.Equal("Form1 0", shown)
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndTheVersionAndOkClosesIt()
        Using calculator = Open()
            Dim title As String = Nothing
            ' The version must match the one About_Load reads from the same assembly.
            Dim said = Answering(Sub() Press(calculator, "M032"), Sub(window) title = window.Text, "OK")
            Assert.Equal("О Scientific Calculator", title)
            Assert.Contains("Научный Калькулятор", said.Single())
            Assert.Contains(GetType(Scientific_Calculator2.Form1).Assembly.GetName().Version.ToString, said.Single())
        End Using
    End Sub

    <Fact>
    Public Sub AuthorsSiteShowsItsTitleAndThePictureWithItsMenu()
        Using calculator = Open()
            Dim title As String = Nothing
            Dim picture As PictureBox = Nothing
            Dim menu As String = Nothing
            ' The picture box is checked while the window is open: its 50×50 image and the four
            ' item texts of its context menu.
            Answering(Sub() Press(calculator, "M033"), _
                      Sub(window)
                          title = window.Text
                          picture = window.Controls.OfType(Of PictureBox)().Single()
                          menu = String.Join(" ", picture.ContextMenuStrip.Items.OfType(Of ToolStripMenuItem)().Select(Function(item) item.Text))
                          Assert.Equal(New Drawing.Size(50, 50), picture.Image.Size)
                      End Sub)
            Assert.Equal("Сайт Contoso Soft [http://www.contoso-soft.example]", title)
            Assert.Equal("Обновить Назад Вперед В корень", menu)
        End Using
    End Sub

    <Fact>
    Public Sub HelpSaysItsFileIsMissingAgainOnRetryUntilCancel()
        Using calculator = Open()
            ' Each Retry brings back the same message and Cancel ends it, giving three messages.
            Dim said = Answering(Sub() Press(calculator, "M031"), "Retry", "Retry", "Cancel")
            Assert.Equal(Enumerable.Repeat("Can not find file 'myhelp.dll' in application root directory", 3), said)
        End Using
    End Sub
End Class
