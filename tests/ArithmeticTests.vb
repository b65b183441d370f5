Public Class ArithmeticTests

    ''' <summary>Types each part of a sum on the keys: a number, an operator key name, or "=".</summary>
    Private Function Calculate(ByVal ParamArray parts() As String) As String
        Using calculator = Open()
            For Each part In parts
                If part = "=" Then
                    Press(calculator, "IsB")
                ElseIf part.EndsWith("B") Then
                    Press(calculator, part)
                Else
                    Dim mantissa = part.Split("E"c)
                    Type(calculator, mantissa(0).TrimStart("-"c))
                    If part.StartsWith("-") Then Press(calculator, "ZnakB")
                    If mantissa.Length > 1 Then Answering(Sub() Press(calculator, "Step10B"), mantissa(1))
                End If
            Next
            Return Screen(calculator)
        End Using
    End Function

    <Fact>
    Public Sub FourOperationsAddAndSubtractExponentsAsTheyShould()
        Assert.Equal("8", Calculate("5", "PlusB", "3", "="))
        Assert.Equal("5", Calculate("9", "MinusB", "4", "="))
        Assert.Equal("8E5", Calculate("2E3", "UmnojB", "4E2", "="))
        Assert.Equal("3E3", Calculate("6E5", "DelitB", "2E2", "="))
    End Sub

    <Fact>
    Public Sub NegativeResultsTakeTheFormOfTheirPositiveTwins()
        Assert.Equal("-" & Calculate("30", "MinusB", "5", "="), Calculate("5", "MinusB", "30", "="))
        Assert.Equal("-" & Calculate("300", "MinusB", "5", "="), Calculate("5", "MinusB", "300", "="))
        Assert.Equal("-0,5", Calculate("-0,5", "="))
    End Sub

    <Fact>
    Public Sub EqualsAloneBringsTheNumberToStandardForm()
        Assert.Equal("1,234E3", Calculate("1234", "="))
        Assert.Equal("5,2E-3", Calculate("0,0052", "="))
    End Sub

    <Fact>
    Public Sub AddingOtherExponentsAsksToBringThemToOne()
        Using calculator = Open()
            Type(calculator, "1,5")
            Answering(Sub() Press(calculator, "Step10B"), "3")
            Press(calculator, "PlusB", "Num2B")
            Dim said = Answering(Sub() Press(calculator, "IsB"), "Yes")
            Assert.StartsWith("Складываемые числа различны по показателю степени 10.", said.Single())
            Assert.Equal("1,502E3", Screen(calculator))

            Answering(Sub() Press(calculator, "Step10B"), "-3")
            Press(calculator, "PlusB", "Num2B")
            Answering(Sub() Press(calculator, "IsB"), "No")
            Assert.Equal("0", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub AdditionRefusesExponentsTenApartAndDivisionRefusesZero()
        Using calculator = Open()
            Type(calculator, "1")
            Answering(Sub() Press(calculator, "Step10B"), "10")
            Press(calculator, "PlusB", "Num1B")
            Assert.EndsWith("приведите эти числа к общему показателю!", Answering(Sub() Press(calculator, "IsB"), "OK").Single())
            Assert.Equal("0", Screen(calculator))

            Type(calculator, "6")
            Press(calculator, "DelitB")
            Assert.Equal({"Деление на ноль невозможно!"}, Answering(Sub() Press(calculator, "IsB"), "OK"))
            Assert.Equal("0", Screen(calculator))
        End Using
    End Sub
End Class
