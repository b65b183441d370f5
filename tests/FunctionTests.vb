''' <summary>
''' Tests keys, check boxes and menu items that replace the screen with a function of its number:
''' trigonometric, inverse and hyperbolic forms, angle conversion, powers, roots, constants,
''' logarithms, reciprocal, factorial, rounding, exponent shifts and number systems. InvB and HypB
''' modify the next trigonometric key, clear after a successful use and stay checked after a
''' refusal. Menu items are pressed by name through MenuItem, and list choices go through Pick,
''' which sets SelectedItem.
''' </summary>
Public Class FunctionTests

    ''' <summary>
    ''' The order pairs with the expected lists by position, and Take(3) relies on sine, cosine and
    ''' tangent coming first.
    ''' </summary>
    ReadOnly TrigonometricKeys As String() = {"SinB", "CosB", "TgB", "CtgB", "SecB", "CosecB"}

    <Fact>
    Public Sub TrigonometricKeysTakeRadiansAndRefuseOtherAngles()
        ' All values are at 1 radian. Cotangent, secant and cosecant are the reciprocals of
        ' tangent, cosine and sine; for example, 1/cos 1 = 1,8508157177.
        Assert.Equal({"0,8414709848", "0,5403023059", "1,5574077247", "0,6420926159", "1,8508157177", "1,1883951058"}, _
                     TrigonometricKeys.Select(Function(key) Calculate("1", key)))
        For Each key In TrigonometricKeys
            ' 7 is past a full turn of about 6,283 radians, so every key refuses it.
            Assert.Equal("Функция не принимает значение такого угла!", Refusal("7", key))
        Next
    End Sub

    <Fact>
    Public Sub TangentAndSecantOfRightAngleAndCotangentAndCosecantOfZeroAreInfinite()
        Using calculator = Open()
            Enter(calculator, "90", "ToRad")
            Assert.Equal({"Тангенс 90° = ∞"}, Answering(Sub() Press(calculator, "TgB"), "OK"))
            ' The tangent refusal zeroed the screen, so 90 is entered again. After the secant
            ' refusal, the 0 left on the screen feeds the cotangent and the cosecant.
            Enter(calculator, "90", "ToRad")
            Assert.Equal({"Секанс 90° = ∞"}, Answering(Sub() Press(calculator, "SecB"), "OK"))
            Assert.Equal({"Котангенс 0° = ∞"}, Answering(Sub() Press(calculator, "CtgB"), "OK"))
            Assert.Equal({"Косеканс 0° = ∞"}, Answering(Sub() Press(calculator, "CosecB"), "OK"))
            Assert.Equal("0", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub InverseBoxGivesInverseFunctionsOnceAndSecantAndCosecantOnlyBeep()
        Using calculator = Open()
            Dim results As New List(Of String)
            For Each key In TrigonometricKeys.Take(3)
                ' CancelB gives each key a clean screen. The results are arcsin 0,5 = π/6, arccos
                ' 0,5 = π/3 and arctan 0,5.
                results.Add(Enter(calculator, "CancelB", "0,5", "InvB", key))
                Assert.False(Checked(calculator, "InvB"))
            Next
            Assert.Equal({"0,5235987756", "1,0471975511966", "0,463647609000806"}, results)
            Assert.Equal({"-0,5235987756", "-0,463647609000806"}, {"SinB", "TgB"}.Select(Function(key) Enter(calculator, "CancelB", "-0,5", "InvB", key)))
            Assert.Equal({"0,785398163397448", "1,5707963267949"}, {"1", "0"}.Select(Function(x) Enter(calculator, "CancelB", x, "InvB", "CtgB")))
            ' Secant and cosecant leave the π/2 from the last result on the screen and the box
            ' checked.
            Assert.Equal("1,5707963267949", Enter(calculator, "InvB", "SecB", "CosecB"))
            Assert.True(Checked(calculator, "InvB"))
            Enter(calculator, "CancelB", "2")
            ' 2 lies outside [-1, 1], so both keys refuse it and the box stays checked for the
            ' next key.
            Assert.Equal({"Синус не может быть меньше -1 и больше 1!"}, Answering(Sub() Press(calculator, "SinB"), "OK"))
            Assert.Equal({"Косинус не может быть меньше -1 и больше 1!"}, Answering(Sub() Press(calculator, "CosB"), "OK"))
            Assert.True(Checked(calculator, "InvB"))
        End Using
    End Sub

    <Fact>
    Public Sub HyperbolicBoxGivesHyperbolicFunctionsOnceAndRefusesOtherAngles()
        Using calculator = Open()
            Dim results As New List(Of String)
            For Each key In TrigonometricKeys
                results.Add(Enter(calculator, "CancelB", "1", "HypB", key))
                Assert.False(Checked(calculator, "HypB"))
            Next
            ' Hyperbolic functions of 1 in key order, for example cosh 1 = 1,54308063481524.
            ' Unlike the plain results, these are not cut to ten decimals.
            Assert.Equal({"1,1752011936438", "1,54308063481524", "0,761594155955765", "1,31303528549933", "0,648054273663885", "0,850918128239322"}, results)
            Enter(calculator, "CancelB", "7", "HypB")
            Assert.Equal({"Функция не принимает значение такого угла!"}, Answering(Sub() Press(calculator, "SinB"), "OK"))
            Assert.True(Checked(calculator, "HypB"))
        End Using
    End Sub

    <Fact>
    Public Sub EachBoxClearsTheOther()
        Using calculator = Open()
            ' Checking HypB unchecks InvB, and checking InvB unchecks HypB.
            Press(calculator, "InvB", "HypB")
            Assert.Equal({False, True}, {Checked(calculator, "InvB"), Checked(calculator, "HypB")})
            Press(calculator, "InvB")
            Assert.Equal({True, False}, {Checked(calculator, "InvB"), Checked(calculator, "HypB")})
        End Using
    End Sub

    <Fact>
    Public Sub AnglesTurnBetweenRadiansAndDegreesUpToAFullTurn()
        ' π radians gives 180 degrees. Below, 7 radians and 361 degrees are past a full turn and
        ' are refused.
        Assert.Equal("180", Calculate("PiB", "ToAngle"))
        Assert.Equal("3,14159265358979", Calculate("180", "ToRad"))
        Assert.Equal("Такой угол не существует!", Refusal("7", "ToAngle"))
        Assert.Equal("Такой угол не существует!", Refusal("361", "ToRad"))
    End Sub

    <Fact>
    Public Sub PowersScaleTheExponent()
        ' Squaring doubles the exponent: 3² = 9 and 4×2 = 8 give 9E8.
        Assert.Equal("9E8", Calculate("3E4", "SqpB"))
        Assert.Equal("4E30", Calculate("2000000000000000", "SqpB"))
        Assert.Equal("8", Calculate("2", "CubeB"))
        For n = 2 To 10
            ' Item M1k raises the number to the power k+1, so M11 squares and M19 gives 2^10 =
            ' 1024. Parsing compares values, not text.
            Assert.Equal(2 ^ n, Double.Parse(Calculate("2", "M1" & (n - 1))))
        Next
    End Sub

    <Fact>
    Public Sub RootsFoldSmallExponentsDivideLargeOnesAndKeepTheSignOfOddRoots()
        ' 400 gives 20 with no exponent left. For the cube root M22, 8E18 gives ∛8 = 2 and 18/3 =
        ' 6, so 2E6.
        Assert.Equal("20", Calculate("4E2", "SqrtB"))
        Assert.Equal("2E6", Calculate("8E18", "M22"))
        Assert.Equal("-3", Calculate("-27", "M22"))
        ' An odd root keeps the sign, so -27 gives -3, while the square root of -4 gives 2.
        Assert.Equal("2", Calculate("-4", "SqrtB"))
        Using calculator = Open()
            ' -17 does not divide by 2, so the root is taken of 4E-17 as a whole, with no dialog.
            Enter(calculator, "4E-17")
            Assert.Empty(Answering(Sub() Press(calculator, "SqrtB")))
            Assert.Equal("6,32455532033676E-9", Screen(calculator))
        End Using
        For n = 2 To 10
            ' Item M2k takes the root of degree k+1, so each 2^n returns 2.
            Assert.Equal(2, Double.Parse(Calculate(CStr(2 ^ n), "M2" & (n - 1))))
        Next
    End Sub

    <Fact>
    Public Sub PiAndEComeFromTheirKeyAndMenu()
        Assert.Equal("3,14159265358979", Calculate("5", "PiB"))
        Assert.Equal("3,14159265358979", Calculate("5", "M3"))
        Assert.Equal("2,71828182845905", Calculate("5", "M4"))
    End Sub

    <Fact>
    Public Sub LogarithmsAndTheExponentialFunction()
        ' M5 is ln, M6 is log base 10 and M7 is the exponential: ln 10, log 1000 = 3 and e².
        Assert.Equal("2,30258509299405", Calculate("10", "M5"))
        Assert.Equal("3", Calculate("1000", "M6"))
        Assert.Equal("7,38905609893065", Calculate("2", "M7"))
        Assert.Equal("Умножение на ноль в логарифмах невозможно!", Refusal("0", "M5"))
        Assert.Equal("Умножение на ноль в логарифмах невозможно!", Refusal("0", "M6"))
        Assert.Equal("Очень большое число для нахождения его экспоненты!", Refusal("67", "M7"))
        Using calculator = Open()
            Enter(calculator, "10")
            ' ComboBox1 gives logarithms by base: ln 10, log₂ 8 = 3, and base 10 of 0 refused.
            Pick(calculator, "ComboBox1", "e")
            Assert.Equal("2,30258509299405", Screen(calculator))
            Enter(calculator, "CancelB", "8")
            Pick(calculator, "ComboBox1", "2")
            Assert.Equal("3", Screen(calculator))
            Enter(calculator, "CancelB")
            Assert.Equal({"Умножение на ноль в логарифмах невозможно!"}, Answering(Sub() Pick(calculator, "ComboBox1", "10"), "OK"))
        End Using
    End Sub

    <Fact>
    Public Sub ReciprocalAndFactorialRefuseWhatTheyCannotTake()
        ' The mantissa is inverted and the exponent negated: 1/4 = 0,25 with -3, left as 0,25E-3.
        Assert.Equal("0,25E-3", Calculate("4E3", "ObrB"))
        Assert.Equal("0,25", Calculate("4", "M8"))
        Assert.Equal("Деление на 0!", Refusal("0", "ObrB"))
        Assert.Equal("Деление на 0!", Refusal("0", "M8"))
        ' M9 is the factorial: 5! = 120, while 13 is refused.
        Assert.Equal("120", Calculate("5", "M9"))
        Assert.Equal("Очень большое число для нахождения его факториала!", Refusal("13", "M9"))
    End Sub

    <Fact>
    Public Sub RoundingMenuRoundsToEachPlace()
        ' The eight items round 1234,5678 to each place, from thousands down to four decimals.
        Dim places = {"M021", "M022", "M023", "M024", "M025", "M026", "M027", "M028"}
        Assert.Equal({"1000", "1200", "1230", "1235", "1234,6", "1234,57", "1234,568", "1234,5678"}, _
                     places.Select(Function(place) Calculate("1234,5678", place)))
    End Sub

    <Fact>
    Public Sub ExponentMenuMovesPowersOfTenAndRefusesZeroAndLargeExponents()
        ' M201 moves a power of ten into the exponent (25 to 2,5E1), M202 moves one out of it
        ' (250E-1), and M203 writes the number in full (2,5E3 to 2500).
        Assert.Equal("2,5E1", Calculate("25", "M201"))
        Assert.Equal("250E-1", Calculate("25", "M202"))
        Assert.Equal("2500", Calculate("2,5E3", "M203"))
        Assert.Equal("Умножение на ноль!", Refusal("0", "M201"))
        Using calculator = Open()
            Enter(calculator, "1E16")
            Assert.Equal({"Невозможно отобразить для показателей больше 15!"}, Answering(Sub() Press(calculator, "M203"), "OK"))
            Assert.Equal("1E16", Screen(calculator))
        End Using
    End Sub

    <Fact>
    Public Sub NumberSystemsFromTheListAndTheMenu()
        Using calculator = Open()
            Dim results As New List(Of String)
            ' 26 in bases 2, 8 and 16 is 11010, 32 and 1A. The menu items give the same values,
            ' with hex in lower case.
            For Each base In {"2", "8", "16"}
                Enter(calculator, "CancelB", "26")
                Pick(calculator, "ComboBox2", base)
                results.Add(Screen(calculator))
            Next
            For Each item In {"ToolStripMenuItem2", "ToolStripMenuItem6", "ToolStripMenuItem9"}
                results.Add(Enter(calculator, "CancelB", "26", item))
            Next
            Assert.Equal({"11010", "32", "1A", "11010", "32", "1a"}, results)
            ' Both the list and the menu refuse 151, and both refuse 0 with a division message.
            Enter(calculator, "CancelB", "151")
            Assert.Equal({"Очень большое число!"}, Answering(Sub() Pick(calculator, "ComboBox2", "2"), "OK"))
            Assert.Equal({"Очень большое число!"}, Answering(Sub() Press(calculator, "ToolStripMenuItem2"), "OK"))
            Enter(calculator, "CancelB")
            Assert.Equal({"Деление на ноль невозможно!"}, Answering(Sub() Pick(calculator, "ComboBox2", "2"), "OK"))
            Assert.Equal({"Деление на ноль невозможно!"}, Answering(Sub() Press(calculator, "ToolStripMenuItem2"), "OK"))
        End Using
    End Sub
End Class
