''' <summary>
''' Tests the equals key on Form1 through the Ui helpers. Plain cases run on a fresh form via
''' Calculate. Cases that open a dialog keep one form from Open, answer the dialog with Answering
''' and then read the screen, which shows mantissa-E-exponent text with a comma as decimal mark.
''' </summary>
Public Class ArithmeticTests

    <Fact>
    Public Sub FourOperationsAddAndSubtractExponentsAsTheyShould()
        Assert.Equal("8", Calculate("5", "PlusB", "3", "="))
        Assert.Equal("5", Calculate("9", "MinusB", "4", "="))
        ' Mantissas multiply and exponents add: 2×4 = 8 and 3+2 = 5 give 8E5. Below, 6/2 = 3 and
        ' 5−2 = 3 give 3E3.
        Assert.Equal("8E5", Calculate("2E3", "UmnojB", "4E2", "="))
        Assert.Equal("3E3", Calculate("6E5", "DelitB", "2E2", "="))
        ' Two 16-digit entries still end in exponent form: 2E15 × 2E15 = 4E30, and 2E15 / 1E-15 =
        ' 2E30.
        Assert.Equal("4E30", Calculate("2000000000000000", "UmnojB", "2000000000000000", "="))
        Assert.Equal("2E30", Calculate("2000000000000000", "DelitB", "0,000000000000001", "="))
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
    Public Sub AddingOtherExponentsAsksToBringThemToOneAndNoClears()
        Using calculator = Open()
            Enter(calculator, "1,5E3", "PlusB", "2")
            ' Answering Yes brings the 2 to the first number's power, 0,002E3, so the sum reads
            ' 1,502E3.
            Dim said = Answering(Sub() Press(calculator, "IsB"), "Yes")
            Assert.StartsWith("Складываемые числа различны по показателю степени 10.", said.Single())
            Assert.Equal("1,502E3", Screen(calculator))

            ' No first number is typed, so this adds to the 1,502E3 left on the screen, and
            ' answering No zeroes it.
            Enter(calculator, "PlusB", "2")
            Answering(Sub() Press(calculator, "IsB"), "No")
            Assert.Equal("0", Screen(calculator))

            Enter(calculator, "1,5E3", "PlusB", "0")
            Assert.Single(Answering(Sub() Press(calculator, "IsB"), "Yes"))
            Assert.Equal("1,5E3", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub ResultsRefuseExponentsTenApartDivisionByZeroAndPowersBeyond1000()
        Using calculator = Open()
            ' The exponents 600+600 = 1200 pass the 1000 limit, so the screen is zeroed.
            Enter(calculator, "1E600", "UmnojB", "1E600")
            Assert.Equal({"Предельное значение степени 1000! Обнуление"}, Answering(Sub() Press(calculator, "IsB"), "OK"))
            Assert.Equal("0", Screen(calculator))

            Enter(calculator, "1E10", "PlusB", "1")
            Assert.EndsWith("приведите эти числа к общему показателю!", Answering(Sub() Press(calculator, "IsB"), "OK").Single())
            Assert.Equal("0", Screen(calculator))

            ' No divisor is typed, so equals divides by the 0 left on the screen.
            Enter(calculator, "6", "DelitB")
            Assert.Equal({"Деление на ноль невозможно!"}, Answering(Sub() Press(calculator, "IsB"), "OK"))
            Assert.Equal("0", Screen(calculator))
        End Using
    End Sub
End Class
