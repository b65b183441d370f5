''' <summary>
''' Drives the calculator as a user does: keys, check boxes and menu items are found by name and
''' clicked, and a timer answers each dialog that a job opens.
''' </summary>
Module Ui

    Function Open() As Form
        Dim calculator As New Scientific_Calculator2.Form1
        calculator.Show()
        Return calculator
    End Function

    Sub Press(ByVal calculator As Form, ByVal ParamArray names() As String)
        For Each name In names
            Dim found = calculator.Controls.Find(name, True)
            If found.Length = 0 Then
                MenuItem(calculator.MainMenuStrip.Items, name).PerformClick()
            ElseIf TypeOf found(0) Is Button Then
                CType(found(0), Button).PerformClick()
            Else
                ' A check box has no PerformClick; OnClick toggles it as a mouse click does.
                GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                    .Invoke(found(0), New Object() {EventArgs.Empty})
            End If
        Next
    End Sub

    ''' <summary>Mono's Items.Find does not look into drop-down menus, so this does.</summary>
    Function MenuItem(ByVal items As ToolStripItemCollection, ByVal name As String) As ToolStripMenuItem
        For Each item In items.OfType(Of ToolStripMenuItem)()
            Dim found = If(item.Name = name, item, MenuItem(item.DropDownItems, name))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Types a number on the digit keys and the comma key.</summary>
    Sub Type(ByVal calculator As Form, ByVal number As String)
        For Each key In number
            Press(calculator, If(key = ","c, "CommaB", "Num" & key & "B"))
        Next
    End Sub

    ''' <summary>
    ''' Enters each part on the keys and returns the screen: a number (with its sign and exponent),
    ''' "=" or the name of a key or menu item.
    ''' </summary>
    Function Enter(ByVal calculator As Form, ByVal ParamArray parts() As String) As String
        For Each part In parts
            If part = "=" Then
                Press(calculator, "IsB")
            ElseIf Char.IsDigit(part(0)) Or part(0) = "-"c Then
                Dim mantissa = part.Split("E"c)
                Type(calculator, mantissa(0).TrimStart("-"c))
                If part.StartsWith("-") Then Press(calculator, "ZnakB")
                If mantissa.Length > 1 Then Answering(Sub() Press(calculator, "Step10B"), mantissa(1))
            Else
                Press(calculator, part)
            End If
        Next
        Return Screen(calculator)
    End Function

    ''' <summary>Enters the parts on a new calculator and returns its screen.</summary>
    Function Calculate(ByVal ParamArray parts() As String) As String
        Using calculator = Open()
            Return Enter(calculator, parts)
        End Using
    End Function

    ''' <summary>Enters the number, then presses the key and returns the message that it shows.</summary>
    Function Refusal(ByVal number As String, ByVal key As String) As String
        Using calculator = Open()
            Enter(calculator, number)
            Return Answering(Sub() Press(calculator, key), "OK").Single()
        End Using
    End Function

    Sub Pick(ByVal calculator As Form, ByVal list As String, ByVal item As String)
        CType(calculator.Controls.Find(list, True)(0), ComboBox).SelectedItem = item
    End Sub

    Function Screen(ByVal calculator As Form) As String
        Return calculator.Controls.Find("NumText", True)(0).Text
    End Function

    Function Checked(ByVal calculator As Form, ByVal name As String) As Boolean
        Return CType(calculator.Controls.Find(name, True)(0), CheckBox).Checked
    End Function

    Function Answering(ByVal action As Action, ByVal ParamArray answers() As String) As List(Of String)
        Return Answering(action, Nothing, answers)
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers, in turn, each window that it opens: it clicks the
    ''' button whose text is the answer, or types the answer into an input box and clicks OK, or
    ''' else closes the window. Returns the message of each window; look sees each one first.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal look As Action(Of Form), ByVal ParamArray answers() As String) As List(Of String)
        Dim said As New List(Of String)
        Dim left As New Queue(Of String)(answers)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim answered As New List(Of Form)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, _
            Sub()
                For Each window As Form In Application.OpenForms
                    If before.Contains(window) Or answered.Contains(window) Then Continue For
                    answered.Add(window)
                    Dim text = window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    said.Add(If(text Is Nothing, String.Join(" ", window.Controls.Cast(Of Control).Select(Function(c) c.Text)), text.GetValue(window)))
                    If look IsNot Nothing Then look(window)
                    Dim answer = If(left.Count > 0, left.Dequeue(), "")
                    Dim buttons = window.Controls.OfType(Of Button)()
                    Dim box = window.Controls.OfType(Of TextBox)().FirstOrDefault()
                    If buttons.Any(Function(b) b.Text = answer) Then
                        buttons.First(Function(b) b.Text = answer).PerformClick()
                    ElseIf box IsNot Nothing And buttons.Any(Function(b) b.Text = "OK") Then
                        box.Text = answer
                        buttons.First(Function(b) b.Text = "OK").PerformClick()
                    Else
                        window.Close()
                    End If
                    Exit For
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return said
    End Function
End Module
