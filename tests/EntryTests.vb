''' <summary>
''' Tests how keys build the entry in NumText: digits, comma, sign, backspace, cancel, the length
''' limit and the exponent key. The exponent key's input box is answered through Answering. Each
''' case reads the screen after a short key sequence on one form.
''' </summary>
Public Class EntryTests

    <Fact>
    Public Sub DigitsReplaceALoneZeroAndAppendOtherwise()
        Using calculator = Open()
            Type(calculator, "00")
            Assert.Equal("0", Screen(calculator))
            ' The leading 0 typed here is replaced like the earlier ones, and then 1 to 9 append.
            Type(calculator, "0123456789")
            Assert.Equal("123456789", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub CommaComesOnceAndNeverAfterAnExponent()
        ' Enter types 1,,5 and then takes E3 from the input box. The second comma and the comma
        ' pressed after the exponent are both ignored.
        Assert.Equal("1,5E3", Calculate("1,,5E3", "CommaB"))
    End Sub

    <Fact>
    Public Sub SignTogglesButNeverOnZero()
        Using calculator = Open()
            Press(calculator, "ZnakB")
            Assert.Equal("0", Screen(calculator))
            Type(calculator, "7")
            Press(calculator, "ZnakB")
            Assert.Equal("-7", Screen(calculator))
            Press(calculator, "ZnakB")
            Assert.Equal("7", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub BackspaceTakesTheLastCharacterOrTheWholeExponentAndFallsBackToZero()
        Using calculator = Open()
            ' DelB removes E-12 in one press. The next two presses take the 5 and then the comma.
            Assert.Equal("12,5", Enter(calculator, "12,5E-12", "DelB"))
            Press(calculator, "DelB", "DelB")
            Assert.Equal("12", Screen(calculator))
            ' After the sign is set, deleting the digits of -12 leaves 0 rather than a lone minus.
            Press(calculator, "ZnakB", "DelB", "DelB")
            Assert.Equal("0", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub CancelClearsTheScreenAndThePendingOperation()
        ' Cancel drops the pending "5 plus", so 4 = gives 4 rather than 9.
        Assert.Equal("4", Calculate("5", "PlusB", "3", "CancelB", "4", "="))
    End Sub

    <Fact>
    Public Sub EntryStopsAt23Characters()
        Using calculator = Open()
            Type(calculator, "12345678901234567890123")
            ' The 24th character is ignored, whether it is a digit or a comma.
            Type(calculator, "4,")
            Assert.Equal("12345678901234567890123", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub ExponentKeyAppendsThePowerItAsksFor()
        Using calculator = Open()
            Type(calculator, "1,5")
            Dim said = Answering(Sub() Press(calculator, "Step10B"), "3")
            Assert.Contains("Введите показатель степени 10:", said.Single())
            Assert.Equal("1,5E3", Screen(calculator))
            ' With an exponent already on the screen, the key opens no box at all.
            Assert.Empty(Answering(Sub() Press(calculator, "Step10B")))
        End Using
    End Sub

    <Fact>
    Public Sub ExponentKeyRefusesZeroTextLongEntriesAndPowersBeyond1000()
        Using calculator = Open()
            Assert.Empty(Answering(Sub() Press(calculator, "Step10B")))
            Type(calculator, "2")
            Answering(Sub() Press(calculator, "Step10B"), "три")
            Assert.Equal("2", Screen(calculator))
            ' The first box takes 1001, then a second dialog refuses it, and Last picks that
            ' refusal.
            Assert.Equal("Очень большая или малая степень!", Answering(Sub() Press(calculator, "Step10B"), "1001", "OK").Last())
            Assert.Equal("2", Screen(calculator))
            Type(calculator, "1234567890123456789")
            ' At 20 characters the key refuses silently and opens no box.
            Assert.Empty(Answering(Sub() Press(calculator, "Step10B")))
            Assert.Equal("21234567890123456789", Screen(calculator))
        End Using
    End Sub
End Class
