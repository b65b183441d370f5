' Runs a Windows Forms calculator that keeps each number as a Decimal mantissa plus an integer
' power of ten, shown in NumText as the mantissa followed by "E" and the exponent. Key handlers
' build that text; PrepareC parses it into the shared working pair CN and CD, routines such as
' ToSum, ToPow, ToRoot, ChangeNum and ToRound rewrite the pair, Standart normalizes it and ToSee
' writes it back. A binary operation takes two clicks: an operator button saves the first operand
' in AN and AD with a code in Oper, then IsB_Click reads the second into BN and BD and combines
' them. Many function buttons set the exponent to zero after parsing and work on the mantissa
' alone. The fields I, I2, Ans and Ans2 are scratch space shared by several routines.
Imports System.Math

Public Class Form1

    ''' <summary>
    ''' Set when the sign key puts a minus in front of the display, and cleared when that key takes
    ''' it off or on Cancel; arithmetic reads the sign from the parsed text instead.
    ''' </summary>
    Dim MinusZ As Boolean
    ''' <summary>
    ''' Pending binary operation: 0 none, 1 divide, 2 multiply, 3 subtract, 4 add. Operator buttons
    ''' set it, and IsB_Click dispatches on it and then returns it to 0.
    ''' </summary>
    Dim Oper As Integer
    ''' <summary>
    ''' Scratch text: PrepareC collects the mantissa part here, and Step10B_Click keeps the reply
    ''' from its input box here.
    ''' </summary>
    Dim Ans As String
    ''' <summary>
    ''' Scratch text for the exponent part that PrepareC finds after the "E".
    ''' </summary>
    Dim Ans2 As String
    ''' <summary>
    ''' Shared loop counter for the character scans; factorial, base conversion and the log-base
    ''' list also store whole numbers in it.
    ''' </summary>
    Dim I As Integer
    ''' <summary>
    ''' Switch in PrepareC, 0 before the "E" and 1 after it; ComboBox2 reuses it for the chosen
    ''' radix.
    ''' </summary>
    Dim I2 As Integer

    ''' <summary>
    ''' Button the user picked in the last two-choice message box, read by ToSum and by the help
    ''' item loop.
    ''' </summary>
    Dim MBR As DialogResult

    ''' <summary>
    ''' First operand as mantissa and exponent, stored by an operator button before the second
    ''' operand is typed.
    ''' </summary>
    Dim AN As Decimal
    Dim AD As Integer
    ''' <summary>
    ''' Second operand, read from the display by IsB_Click; for subtraction the mantissa is negated
    ''' before ToSum.
    ''' </summary>
    Dim BN As Decimal
    Dim BD As Integer
    ''' <summary>
    ''' Working number, worth CN times ten to the CD. PrepareC fills it, the arithmetic routines
    ''' read and change it, and ToSee shows it.
    ''' </summary>
    Dim CN As Decimal
    Dim CD As Integer

    ''' <summary>
    ''' Captions and icons for the dialogs below: set 1 titles the exponent prompt, set 2 marks
    ''' rejected input, set 3 operations that cannot be carried out, set 4 warnings.
    ''' </summary>
    Dim MBT1 As String = "Ввод данных"
    Dim MBT2 As String = "Ошибка ввода"
    Dim MBI2 As MessageBoxIcon = MessageBoxIcon.Error
    Dim MBT3 As String = "Ошибка программы"
    Dim MBI3 As MessageBoxIcon = MessageBoxIcon.Error
    Dim MBT4 As String = "Предупреждение"
    Dim MBI4 As MessageBoxIcon = MessageBoxIcon.Exclamation

    ''' <summary>
    ''' A lone zero is kept as it is, so repeated zeros never build leading zeros. The display holds
    ''' at most 23 characters counting sign, comma and exponent; a key press at the limit only
    ''' beeps.
    ''' </summary>
    Private Sub Num0B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num0B.Click
        If NumText.Text = "0" Then
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "0"
    End Sub

    ''' <summary>
    ''' A display of exactly "0" is replaced rather than extended, so "0" then 1 gives "1"; "0," is
    ''' not a lone zero, so it becomes "0,1". The handlers for 2 to 9 follow the same pattern.
    ''' </summary>
    Private Sub Num1B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num1B.Click
        If NumText.Text = "0" Then
            NumText.Text = "1"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "1"
    End Sub

    Private Sub Num2B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num2B.Click
        If NumText.Text = "0" Then
            NumText.Text = "2"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "2"
    End Sub

    Private Sub Num3B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num3B.Click
        If NumText.Text = "0" Then
            NumText.Text = "3"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "3"
    End Sub

    Private Sub Num4B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num4B.Click
        If NumText.Text = "0" Then
            NumText.Text = "4"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "4"
    End Sub

    Private Sub Num5B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num5B.Click
        If NumText.Text = "0" Then
            NumText.Text = "5"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "5"
    End Sub

    Private Sub Num6B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num6B.Click
        If NumText.Text = "0" Then
            NumText.Text = "6"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "6"
    End Sub

    Private Sub Num7B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num7B.Click
        If NumText.Text = "0" Then
            NumText.Text = "7"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "7"
    End Sub

    Private Sub Num8B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num8B.Click
        If NumText.Text = "0" Then
            NumText.Text = "8"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "8"
    End Sub

    Private Sub Num9B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Num9B.Click
        If NumText.Text = "0" Then
            NumText.Text = "9"
            Return
        End If
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        NumText.Text &= "9"
    End Sub

    ''' <summary>
    ''' Toggles a leading minus on the display text. A lone "0" is never negated, so "-0" cannot
    ''' come from this key; a sign already present is removed whatever follows it.
    ''' </summary>
    Private Sub ZnakB_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles ZnakB.Click
        If Mid(NumText.Text, 1, 1) = "-" Then
            MinusZ = False
            NumText.Text = NumText.Text.Remove(0, 1)
            Return
        End If
        If NumText.Text = "0" Then
            Return
        End If
        MinusZ = True
        NumText.Text = "-" & NumText.Text
    End Sub

    Private Sub CancelB_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelB.Click
        Cancel()
    End Sub

    ''' <summary>
    ''' Backspace. When an exponent is present the whole "E" part goes at once, so "12,5E-7" becomes
    ''' "12,5"; otherwise one character is removed, and an empty or minus-only remainder turns back
    ''' into "0".
    ''' </summary>
    Private Sub DelB_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles DelB.Click
        For I = 1 To NumText.Text.Length
            If Mid(NumText.Text, I, 1) = "E" Then
                ' Mid counts from 1 and Remove from 0, so I - 1 is the index of the "E" and Length
                ' - I + 1 reaches the end: "3E12" has E at I = 2, and Remove(1, 3) leaves "3".
                NumText.Text = NumText.Text.Remove(I - 1, NumText.Text.Length - I + 1)
                Return
            End If
        Next
        ' Deleting from a lone "0" leaves "", which the next check restores to "0".
        NumText.Text = NumText.Text.Remove(NumText.Text.Length - 1, 1)
        If NumText.Text = "" Or NumText.Text = "-" Then
            NumText.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Adds the decimal comma, which Decimal.TryParse in PrepareC later reads with the current
    ''' culture's separators.
    ''' </summary>
    Private Sub CommaB_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles CommaB.Click
        If NumText.Text.Length = 23 Then
            Beep()
            Return
        End If
        'Поиск наличия уже введённой запятой
        'в целом показателе
        For I = 1 To NumText.Text.Length
            ' A second comma is refused, and so is a comma once an exponent exists, so the
            ' mantissa keeps one separator and the exponent stays a whole number.
            If Mid(NumText.Text, I, 1) = "," Or Mid(NumText.Text, I, 1) = "E" Then
                Return
            End If
        Next
        NumText.Text &= ","
    End Sub

    ''' <summary>
    ''' Appends an exponent typed into an input box. It is refused on a lone zero, on a 20-character
    ''' display, or when the number already has an "E".
    ''' </summary>
    Private Sub Step10B_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles Step10B.Click
        If NumText.Text.Length = 20 Then
            Beep()
            Return
        End If
        If NumText.Text = "0" Then
            Beep()
            Return
        End If
        'Поиск наличия уже введённой степени 10
        'в целом показателе
        For I = 1 To NumText.Text.Length
            If Mid(NumText.Text, I, 1) = "E" Then
                Return
            End If
        Next
        ' Int32.TryParse sets CD to 0 on text that is not a whole number and on the empty reply a
        ' cancelled input box gives, so those cases beep like an explicit 0 and leave the display
        ' unchanged. CD is the shared working exponent and is overwritten here.
        Ans = InputBox("Введите показатель степени 10:", MBT1)
        Int32.TryParse(Ans, CD)
        If CD = 0 Then
            Beep()
            Return
        End If
        ' The bound of 1000 matches the one ToSee enforces when it shows a result.
        If Abs(CD) > 1000 Then
            MessageBox.Show( _
            "Очень большая или малая степень!", MBT2, MessageBoxButtons.OK, _
                MBI2)
            Return
        End If
        NumText.Text &= "E" & CD.ToString
    End Sub
    ''' <summary>
    ''' Acts on the mantissa CN only and leaves CD as it is, so "1,23456E5" rounded to two places
    ''' gives "1,23E5". For R &gt; 0: R = 2 and 12345 give 123,45, then 123, then 12300. Round on a
    ''' Decimal sends a half to the even neighbour, so R = 1 and 125 give 12,5, then 12, then 120.
    ''' </summary>
    Private Sub ToRound(ByVal R As Integer)
        'Округляет число до указанного разряда
        'при положительном значении R
        'или до знаков после запятой
        'при отрицательном значении R
        If R > 0 Then
            'Сохраняем только положительную запись
            'вне зависимости от заданного значения
            R = Abs(R)
            'Переносим запятую влево на указанное число разрядов
            CN /= 10 ^ R
            '"Механическое" округление до целого
            CN = Round(CN, 0)
            'Вновь восстанавливаем нормальный показатель числа
            CN *= 10 ^ R
        Else
            'Круглое округление до требуемого числа знаков после запятой
            'Если R = 0, то округление до целого
            CN = Round(CN, Abs(R))
        End If
    End Sub
    ''' <summary>
    ''' Clears the display, the working mantissa and the pending operator. AN, AD, BN, BD and CD
    ''' keep their values; operator buttons and IsB_Click reload them from the screen before using
    ''' them.
    ''' </summary>
    Private Sub Cancel()
        'Очищает экран и все записанные данные
        NumText.Text = "0"
        ' IsB_Click still shows CN after a sum that ToSum refused or cancelled.
        CN = 0
        MinusZ = False
        ' With no operator pending, the next equals press only normalizes and reshows the screen
        ' value.
        Oper = 0
    End Sub
    ''' <summary>
    ''' Normalizes CN and CD without changing their product, so that outside the special exponents
    ''' at the end the mantissa has one non-zero digit before the comma. A sign on CN is kept,
    ''' because both branches measure its absolute value.
    ''' </summary>
    Private Sub Standart()
        'Если целая часть числа имеет более 1 знака,
        'перед запятой
        'значит это ненормализованный показатель
        If Abs(CN) > 1 Then
            '"Сдвигаем" показатель степени 10 на количество
            'знаков до запятой, меняя соответственно множитель
            CD += Len(Round(Abs(CN), 0).ToString) - 1
            ' Rounding to whole and counting digits gives the number of integer digits: 345,6
            ' rounds to 346, three digits, so CD rises by 2 and CN becomes 3,456. Rounding can add
            ' a digit: 9,6 rounds to 10, so CN becomes 0,96 and CD rises by 1, which the next
            ' branch undoes.
            CN /= 10 ^ (Len(Round(Abs(CN), 0).ToString) - 1)
        End If

        ' Runs after the first branch too, so it also catches a mantissa that the rounding above
        ' pushed just below 1.
        If Abs(CN) < 1 Then
            '"сдвигаем" множитель вправо за запятую
            'с до первой отличной от нуля цифры,
            'показатель степени уменьшаем об.
            'количество
            Dim Digits As String
            Digits = Abs(CN).ToString
            ' Finds the first non-zero digit in text such as "0,00345". The scan stops at position
            ' 5, and I - 2 = 3 leaves out the leading "0" and the comma, so CN becomes 3,45 and CD
            ' falls by 3.
            For I = 1 To Len(Digits)
                Select Case Mid(Digits, I, 1)
                    Case "0"
                        Continue For
                    Case ","
                        Continue For
                    Case Else
                        I -= 2
                        Exit For
                End Select
            Next

            CN *= 10 ^ I
            CD -= I
        End If

        'Приводим записи с использованием степени 10 в/из упрощённые виды
        '100 E0 = 1 E2 = 1
        '0,001 E0 = 1 E-3 = 1
        'и т.д.

        Select Case CD
            ' Exponents of ±1 and ±2 are folded into the mantissa, so 3,45 with CD = -2 is kept as
            ' 0,0345 with CD = 0; other exponents stay.
            Case 1
                CD = 0
                CN *= 10
            Case 2
                CD = 0
                CN *= 100
            Case -1
                CD = 0
                CN /= 10
            Case -2
                CD = 0
                CN /= 100
        End Select

    End Sub
    ''' <summary>
    ''' Writes CN to the display, followed by "E" and CD when CD is not 0. A zero mantissa shows
    ''' without an exponent. An exponent past ±1000 is not shown: a message appears and Cancel
    ''' resets the display to "0".
    ''' </summary>
    Private Sub ToSee()
        If CN = 0 Then
            CD = 0
        End If
        NumText.Text = CN.ToString
        If CD <> 0 Then
            If (Abs(CD) > 1000) Then
                MessageBox.Show( _
                 "Предельное значение степени 1000! Обнуление", MBT3, _
                    MessageBoxButtons.OK, MBI3)
                Cancel()
                Return
            End If
            NumText.Text &= "E" & CD.ToString
        End If
    End Sub
    ''' <summary>
    ''' Moves W powers of ten between mantissa and exponent without changing the value. W = 0 folds
    ''' the whole exponent in: 2,5 with CD = 3 becomes 2500 with CD = 0. W = 1 takes one power out
    ''' of the mantissa: 25 becomes 2,5 with CD = 1. W = -1 puts one in: 2,5E3 becomes 25E2.
    ''' </summary>
    Private Sub ChangeNum(ByVal W As Integer)
        ' Only a zero on screen and in CN is refused: ToSum scales A while B is on screen.
        If CN = 0 And NumText.Text = "0" Then
            MessageBox.Show( _
             "Умножение на ноль!", MBT2, MessageBoxButtons.OK, MBI2)
            Return
        End If


        Select Case W
            Case 0
                ' Past ±15 only a warning appears, and CN and CD stay as they were.
                If Abs(CD) <= 15 Then
                    CN *= 10 ^ CD
                    CD = 0
                Else
                    MessageBox.Show( _
                    "Невозможно отобразить для показателей больше 15!", _
                        MBT4, MessageBoxButtons.OK, MBI4)
                End If
            Case Else
                CN *= 10 ^ -W
                CD += W
        End Select

    End Sub
    ''' <summary>
    ''' Splits the display at "E" into mantissa text and exponent text and parses them into CN and
    ''' CD: "-1,5E-12" gives Ans = "-1,5" and Ans2 = "-12". Decimal.TryParse and Integer.TryParse
    ''' store 0 when the text does not parse, so a failed parse reads as zero rather than raising an
    ''' error.
    ''' </summary>
    Private Sub PrepareC()
        'Подготовка данных с экрана
        'Выделение N-части числа
        Ans = ""
        'Выделение D-части числа
        Ans2 = ""

        ' I2 is a class field, so it must be reset here; if it were left at 1 from a previous
        ' call, every character would go into the exponent.
        I2 = 0
        For I = 1 To NumText.Text.Length
            If Mid(NumText.Text, I, 1) = "E" Then
                I2 = 1
            Else
                Select Case I2
                    Case 0
                        Ans &= Mid(NumText.Text, I, 1)
                    Case 1
                        Ans2 &= Mid(NumText.Text, I, 1)
                End Select
            End If
        Next  'В результате получаем строку Ans = N-части числа
        'И строку Ans2 = D-части числа

        If Ans2 = "" Then
            ' A number typed without "E" has exponent 0.
            Ans2 = "0"
        End If

        Decimal.TryParse(Ans, CN)
        'Вносим в переменную N-часть

        Integer.TryParse(Ans2, CD)
        'Вносим в переменную D-часть
    End Sub
    ''' <summary>
    ''' Adds A = AN·10^AD and B = BN·10^BD into CN and CD. Equal exponents add directly. Exponents
    ''' that differ by 1 to 9 are aligned only if the user agrees, and a gap of 10 or more is
    ''' refused with Cancel. IsB_Click runs Standart and ToSee afterwards in each case.
    ''' </summary>
    Private Sub ToSum()

        Dim Raz As Integer
        Raz = Abs(AD - BD)

        If Raz = 0 Then
            CN = AN + BN
            CD = AD
            Return
        End If

        'Недопускаем сложения с показателем степени больше 10
        '10^-10 - 10^10 и т.д.
        If Raz < 10 Then
            'Приводим тот из показателей к другому, 
            'который меньше
            'для большего показателя (10^10)
            'При приведении числа с меньшим показателем
            'уменьшаем его показатель
            'пока не совпадут показатели обеих чисел

            'Выдаём окно с предупреждением о сложении чисел
            'разных порядков
            'и предложением принять условие приведения
            'чисел к общему показателю

            MBR = MessageBox.Show( _
            "Складываемые числа различны по показателю степени 10. " & _
            "Чтобы сложить их, их надо привести к общему показателю. " & _
            "Проделать это?", _
                MBT4, MessageBoxButtons.YesNo)

            Select Case MBR
                Case DialogResult.Yes
                    CD = AD
                    CN = AN
                    ' Rewrites A on B's exponent: ChangeNum(-(AD - BD)) multiplies CN by 10^(AD -
                    ' BD) and moves CD to BD. For A = 3E5 and B = 2E3, CN becomes 300 with CD = 3,
                    ' and adding 2 gives 302E3, which Standart turns into 3,02E5. When AD < BD the
                    ' mantissa shrinks instead: 3E3 plus 2E5 becomes 0,03 plus 2.
                    ChangeNum(-(AD - BD))
                    CN += BN
                    ' CD is set to B's exponent again, which also covers the case where ChangeNum
                    ' returns early on a zero without changing CD.
                    CD = BD
                Case DialogResult.No
                    Cancel()
                Case Else
                    Return
            End Select
            Return
        End If

        MessageBox.Show( _
        "Складываемые числа различны по показателю степени 10. " & _
            "Чтобы сложить их, приведите эти числа к общему показателю!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        Cancel()
    End Sub
    Private Sub ToPow(ByVal n As Integer)
        ' The integer digits of the mantissa move to the exponent first, so a long mantissa's power
        ' stays within Decimal's range. The exponent scales by n, so 3 E4 squared is 9 E8.
        CD += Len(Round(Abs(CN), 0).ToString) - 1
        CN /= 10 ^ (Len(Round(Abs(CN), 0).ToString) - 1)
        CN = CN ^ n
        ' A zero power gets exponent 0; otherwise the exponent is multiplied by n. For 250
        ' squared: 250 has three integer digits, so CD becomes 2 and CN 2,5; squaring gives 6,25
        ' with CD = 4, shown as 6,25E4.
        If CN = 0 Then
            CD = 0
        Else
            CD *= n
        End If
    End Sub
    ''' <summary>
    ''' Takes the m-th root of the magnitude and puts the sign back only for odd m, so the cube root
    ''' of -8 gives -2 while the square root of -4 gives 2. The exponent is made a multiple of m
    ''' before CN ^ (1 / m), so that CD / m is whole.
    ''' </summary>
    Private Sub ToRoot(ByVal m As Integer)
        ' m - степень корня
        Dim Negative As Boolean
        If CN < 0 Then
            Negative = True
        Else
            Negative = False
        End If
        CN = Abs(CN)

        'Приводим множитель и к виду степени,
        'соответствующему степени корня
        If Abs(CD) > 15 Then
            ' Large exponents are shifted one power at a time into CN until m divides CD: 2E17
            ' with m = 2 becomes 20E16, which roots to about 4,472E8. The message is shown if CD
            ' is still not divisible after ten shifts.
            I = 0
            Do While I <= 10
                If Int(CD / m) = (CD / m) Then
                    Exit Do
                End If
                If I = 10 Then
                    MessageBox.Show( _
                     "Число не переводится в подкорневой вид. Проверьте запись или измените ввод!", _
                        MBT2, MessageBoxButtons.OK, MBI2)
                    Return
                End If
                ChangeNum(-1)
                I += 1
            Loop
        Else
            ' With |CD| up to 15 the exponent is folded into CN, so the square root of 1,6E3 is
            ' the root of 1600, which is 40.
            ChangeNum(0)
        End If

        CN = CN ^ (1 / m)
        If CN = 0 Then
            CD = 0
        Else
            ' CD is a multiple of m here: 0 after ChangeNum(0), or made divisible by the loop, so
            ' the division is exact.
            CD /= m
        End If
        If Negative = True Then
            ' Int(m / 2) differs from m / 2 only for odd m.
            If Int(m / 2) <> m / 2 Then
                CN = -CN
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the screen value as the first factor, marks multiplication as pending and clears the
    ''' display for the second operand.
    ''' </summary>
    Private Sub UmnojB_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles UmnojB.Click
        PrepareC()
        ' A long mantissa is brought to standard form, so that A times or over B stays a Decimal.
        Standart()
        AN = CN
        AD = CD
        Oper = 2
        NumText.Text = "0"
    End Sub

    ''' <summary>
    ''' Same as the multiply button, with Oper = 1 for division.
    ''' </summary>
    Private Sub DelitB_Click(ByVal sender As System.Object _
    , ByVal e As System.EventArgs) Handles DelitB.Click
        PrepareC()
        ' A long mantissa is brought to standard form, so that A times or over B stays a Decimal.
        Standart()
        AN = CN
        AD = CD
        Oper = 1
        NumText.Text = "0"
    End Sub

    ''' <summary>
    ''' Addition keeps A as typed, without Standart, so ToSum sees the exponents as entered: 2E3
    ''' plus 5E3 adds directly to 7E3.
    ''' </summary>
    Private Sub PlusB_Click( _
            ByVal sender As Object, ByVal e As System.EventArgs) Handles PlusB.Click
        PrepareC()
        AN = CN
        AD = CD
        Oper = 4
        NumText.Text = "0"
    End Sub

    ''' <summary>
    ''' Subtraction is stored as code 3; IsB_Click negates B and reuses ToSum.
    ''' </summary>
    Private Sub MinusB_Click( _
    ByVal sender As Object, ByVal e As System.EventArgs) Handles MinusB.Click
        PrepareC()
        AN = CN
        AD = CD
        Oper = 3
        NumText.Text = "0"
    End Sub

    ''' <summary>
    ''' Reads the second operand and finishes the pending operation through Standart and ToSee.
    ''' Division subtracts exponents and multiplication adds them, so 6E5 over 2E2 gives 3E3 and 2E3
    ''' times 4E2 gives 8E5. With nothing pending the screen value is only normalized, so 1234 shows
    ''' as 1,234E3.
    ''' </summary>
    Private Sub IsB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsB.Click
        PrepareC()
        BN = CN
        BD = CD

        Select Case Oper
            Case 0
                Standart()
                ToSee()
            Case 1
                ' Dividing a Decimal by zero raises an exception, so a zero divisor is refused
                ' first; Cancel also clears Oper.
                If BN = 0 Then
                    MessageBox.Show("Деление на ноль невозможно!", MBT3, _
                MessageBoxButtons.OK, MBI3)
                    Cancel()
                    Return
                End If
                CN = AN / BN
                CD = AD - BD
                Standart()
                ToSee()
            Case 2
                CN = AN * BN
                CD = AD + BD
                Standart()
                ToSee()
            Case 3
                BN = -BN
                ToSum()
                Standart()
                ToSee()
            Case 4
                ToSum()
                Standart()
                ToSee()
        End Select

        ' A second equals press then only reformats the result.
        Oper = 0
    End Sub

    ''' <summary>
    ''' HypB and InvB exclude each other, because checking one here unchecks the other. Setting
    ''' Checked in code does not raise Click, so the tooltips set by this handler stay until one of
    ''' the two buttons is clicked again.
    ''' </summary>
    Private Sub HypB_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles HypB.Click
        InvB.Checked = False
        Select Case HypB.Checked
            Case False
                ToolTip1.SetToolTip(SinB, "Линейный синус" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CosB, "Линейный косинус" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(TgB, "Линейный тангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CtgB, "Линейный котангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(SecB, "Линейный секанс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CosecB, "Линейный косеканс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
            Case True
                ToolTip1.SetToolTip(SinB, "Гиперболический синус" & vbCrLf & vbCrLf & _
                       "Возвращает значение гиперболической функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CosB, "Гиперболический косинус" & vbCrLf & vbCrLf & _
                       "Возвращает значение гиперболической функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(TgB, "Гиперболический тангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение гиперболической функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CtgB, "Гиперболический котангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение гиперболической функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(SecB, "Гиперболический секанс" & vbCrLf & vbCrLf & _
                       "Не доступно.")
                ToolTip1.SetToolTip(CosecB, "Гиперболический косеканс" & vbCrLf & vbCrLf & _
                       "Не доступно.")
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of HypB_Click: unchecks HypB and switches the six tooltips between the plain and
    ''' inverse descriptions.
    ''' </summary>
    Private Sub InvB_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles InvB.Click
        HypB.Checked = False
        Select Case InvB.Checked
            Case False
                ToolTip1.SetToolTip(SinB, "Линейный синус" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CosB, "Линейный косинус" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(TgB, "Линейный тангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CtgB, "Линейный котангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(SecB, "Линейный секанс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
                ToolTip1.SetToolTip(CosecB, "Линейный косеканс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
            Case True
                ToolTip1.SetToolTip(SinB, "Угол функции синус" & vbCrLf & vbCrLf & _
                       "Возвращает значение угла от аргумента функции.")
                ToolTip1.SetToolTip(CosB, "Угол функции косинус" & vbCrLf & vbCrLf & _
                       "Возвращает значение угла от аргумента функции.")
                ToolTip1.SetToolTip(TgB, "Угол функции тангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение угла от аргумента функции.")
                ToolTip1.SetToolTip(CtgB, "Угол функции котангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение угла от аргумента функции.")
                ToolTip1.SetToolTip(SecB, "Угол функции секанс" & vbCrLf & vbCrLf & _
                       "Не доступно.")
                ToolTip1.SetToolTip(CosecB, "Угол функции косеканс" & vbCrLf & vbCrLf & _
                       "Не доступно.")
        End Select
    End Sub

    ''' <summary>
    ''' Converts the screen value from radians to degrees, ignoring any exponent: 1 gives about
    ''' 57,29578. Only values above 2π are refused, so negative values pass. The result goes to the
    ''' display through Double.ToString, without Standart or ToSee.
    ''' </summary>
    Private Sub ToAngle_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ToAngle.Click
        PrepareC()
        CD = 0
        If CN > 2 * PI Then
            MessageBox.Show( _
           "Такой угол не существует!", MBT2, MessageBoxButtons.OK, _
            MBI2)
            Return
        End If
        NumText.Text = ((180 * CN) / PI).ToString
    End Sub

    ''' <summary>
    ''' Converts degrees to radians, so 180 gives π. Values above 360 are refused.
    ''' </summary>
    Private Sub ToRad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToRad.Click
        PrepareC()
        CD = 0
        If CN > 360 Then
            MessageBox.Show( _
           "Такой угол не существует!", MBT2, MessageBoxButtons.OK, _
            MBI2)
            Return
        End If
        NumText.Text = ((PI * CN) / 180).ToString
    End Sub

    ''' <summary>
    ''' Checks the modes in order: hyperbolic if HypB is checked, inverse if InvB is, plain
    ''' otherwise. Each path reparses the display and drops the exponent. A successful hyperbolic or
    ''' inverse result unchecks its mode, so the mode applies to one press; an out-of-range value
    ''' leaves the mode on.
    ''' </summary>
    Private Sub SinB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinB.Click
        If HypB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 2 * PI And CN > -1 Then
                NumText.Text = Sinh(CN).ToString
                HypB.Checked = False
                Return
            Else
                MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
            MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If

        If InvB.Checked = True Then
            PrepareC()
            CD = 0
            ' Both ends are open, so the arcsine of exactly 1 or -1 is refused along with anything
            ' outside.
            If CN < 1 And CN > -1 Then
                NumText.Text = Round(Asin(CN), 10).ToString
                InvB.Checked = False
                Return
            Else
                MessageBox.Show( _
                "Синус не может быть меньше -1 и больше 1!", _
                    MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If
        PrepareC()
        CD = 0
        ' Plain and hyperbolic modes accept only -1 < x < 2π. Rounding to 10 places turns the tiny
        ' non-zero sine of a typed π into 0.
        If CN < 2 * PI And CN > -1 Then
            NumText.Text = Round(Sin(CN), 10).ToString
        Else
            MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        End If
    End Sub

    ''' <summary>
    ''' Same modes and ranges as SinB_Click, using cosine, hyperbolic cosine and arccosine.
    ''' </summary>
    Private Sub CosB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CosB.Click
        If HypB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 2 * PI And CN > -1 Then
                NumText.Text = Cosh(CN).ToString
                HypB.Checked = False
                Return
            Else
                MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
            MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If
        If InvB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 1 And CN > -1 Then
                NumText.Text = Abs(Acos(CN)).ToString
                InvB.Checked = False
                Return
            Else
                MessageBox.Show( _
                "Косинус не может быть меньше -1 и больше 1!", _
                    MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If
        PrepareC()
        CD = 0
        If CN < 2 * PI And CN > -1 Then
            NumText.Text = Round(Cos(CN), 10).ToString
        Else
            MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        End If
    End Sub

    ''' <summary>
    ''' Same dispatch as SinB_Click. Arctangent takes any value, so the inverse path has no range
    ''' check.
    ''' </summary>
    Private Sub TgB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TgB.Click
        If HypB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 2 * PI And CN > -1 Then
                NumText.Text = Tanh(CN).ToString
                HypB.Checked = False
                Return
            Else
                MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
            MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If

        If InvB.Checked = True Then
            PrepareC()
            CD = 0
            NumText.Text = Atan(CN).ToString
            InvB.Checked = False
            Return
        End If

        PrepareC()
        CD = 0
        ' Only an argument equal to this literal is refused, the value the message ties to 90
        ' degrees; Cancel then clears the screen and any pending operator.
        If CN = 1.5707963267949 Then
            MessageBox.Show( _
           "Тангенс 90° = ∞", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Cancel()
            Return
        End If
        If CN < 2 * PI And CN > -1 Then
            NumText.Text = Round(Tan(CN), 10).ToString
        Else
            MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        End If
    End Sub

    ''' <summary>
    ''' Inverse cotangent is computed as π/2 − arctan x, so x = 1 gives π/4. In plain mode a zero
    ''' argument is refused before 1 / tan.
    ''' </summary>
    Private Sub CtgB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtgB.Click
        If HypB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 2 * PI And CN > -1 Then
                NumText.Text = (1 / Tanh(CN)).ToString
                HypB.Checked = False
                Return
            Else
                MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
            MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If
        If InvB.Checked = True Then
            PrepareC()
            CD = 0
            NumText.Text = Abs(PI / 2 - Atan(CN)).ToString
            InvB.Checked = False
            Return
        End If

        PrepareC()
        CD = 0
        If CN = 0 Then
            MessageBox.Show( _
           "Котангенс 0° = ∞", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Cancel()
            Return
        End If

        If CN < 2 * PI And CN > -1 Then
            NumText.Text = Round(1 / Tan(CN), 10).ToString
        Else
            MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        End If
    End Sub

    ''' <summary>
    ''' Secant is 1 / cos in plain mode and 1 / cosh in hyperbolic mode. With InvB checked the key
    ''' only beeps and leaves InvB on.
    ''' </summary>
    Private Sub SecB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecB.Click
        If HypB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 2 * PI And CN > -1 Then
                NumText.Text = (1 / Cosh(CN)).ToString
                HypB.Checked = False
                Return
            Else
                MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
            MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If
        If InvB.Checked = True Then
            Beep()
            Return
        End If
        PrepareC()
        CD = 0
        If CN = 1.5707963267949 Then
            MessageBox.Show( _
           "Секанс 90° = ∞", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Cancel()
            Return
        End If
        If CN < 2 * PI And CN > -1 Then
            NumText.Text = Round(1 / Cos(CN), 10).ToString
        Else
            MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        End If
    End Sub

    ''' <summary>
    ''' Cosecant is 1 / sin in plain mode and 1 / sinh in hyperbolic mode, and in plain mode a zero
    ''' argument is refused first. With InvB checked the key only beeps.
    ''' </summary>
    Private Sub CosecB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CosecB.Click
        If HypB.Checked = True Then
            PrepareC()
            CD = 0
            If CN < 2 * PI And CN > -1 Then
                NumText.Text = (1 / Sinh(CN)).ToString
                HypB.Checked = False
                Return
            Else
                MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
            MBT3, MessageBoxButtons.OK, MBI3)
                Return
            End If
        End If
        If InvB.Checked = True Then
            Beep()
            Return
        End If
        PrepareC()
        CD = 0
        If CN = 0 Then
            MessageBox.Show( _
           "Косеканс 0° = ∞", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Cancel()
            Return
        End If
        If CN < 2 * PI And CN > -1 Then
            NumText.Text = Round(1 / Sin(CN), 10).ToString
        Else
            MessageBox.Show( _
           "Функция не принимает значение такого угла!", _
                MBT3, MessageBoxButtons.OK, MBI3)
        End If
    End Sub

    ''' <summary>
    ''' Square: parse, raise, normalize, show. The cube, root and menu power and root handlers below
    ''' follow this same order.
    ''' </summary>
    Private Sub SqpB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SqpB.Click
        PrepareC()
        ToPow(2)
        Standart()
        ToSee()
    End Sub

    Private Sub CubeB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubeB.Click
        PrepareC()
        ToPow(3)
        Standart()
        ToSee()
    End Sub

    Private Sub SqrtB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SqrtB.Click
        PrepareC()
        ToRoot(2)
        Standart()
        ToSee()
    End Sub

    ''' <summary>
    ''' Menu powers M11 to M19 use exponents 2 to 10, so M11 repeats SqpB_Click and M12 repeats
    ''' CubeB_Click.
    ''' </summary>
    Private Sub M11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M11.Click
        PrepareC()
        ToPow(2)
        Standart()
        ToSee()
    End Sub

    Private Sub M12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M12.Click
        PrepareC()
        ToPow(3)
        Standart()
        ToSee()
    End Sub

    Private Sub M13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M13.Click
        PrepareC()
        ToPow(4)
        Standart()
        ToSee()
    End Sub

    Private Sub M14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M14.Click
        PrepareC()
        ToPow(5)
        Standart()
        ToSee()
    End Sub

    Private Sub M15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M15.Click
        PrepareC()
        ToPow(6)
        Standart()
        ToSee()
    End Sub

    Private Sub M16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M16.Click
        PrepareC()
        ToPow(7)
        Standart()
        ToSee()
    End Sub

    Private Sub M17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M17.Click
        PrepareC()
        ToPow(8)
        Standart()
        ToSee()
    End Sub

    Private Sub M18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M18.Click
        PrepareC()
        ToPow(9)
        Standart()
        ToSee()
    End Sub

    Private Sub M19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M19.Click
        PrepareC()
        ToPow(10)
        Standart()
        ToSee()
    End Sub

    ''' <summary>
    ''' Menu roots M21 to M29 use root degrees 2 to 10.
    ''' </summary>
    Private Sub M21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M21.Click
        PrepareC()
        ToRoot(2)
        Standart()
        ToSee()
    End Sub

    Private Sub M22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M22.Click
        PrepareC()
        ToRoot(3)
        Standart()
        ToSee()
    End Sub

    Private Sub M23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M23.Click
        PrepareC()
        ToRoot(4)
        Standart()
        ToSee()
    End Sub

    Private Sub M24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M24.Click
        PrepareC()
        ToRoot(5)
        Standart()
        ToSee()
    End Sub

    Private Sub M25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M25.Click
        PrepareC()
        ToRoot(6)
        Standart()
        ToSee()
    End Sub

    Private Sub M26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M26.Click
        PrepareC()
        ToRoot(7)
        Standart()
        ToSee()
    End Sub

    Private Sub M27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M27.Click
        PrepareC()
        ToRoot(8)
        Standart()
        ToSee()
    End Sub

    Private Sub M28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M28.Click
        PrepareC()
        ToRoot(9)
        Standart()
        ToSee()
    End Sub

    Private Sub M29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M29.Click
        PrepareC()
        ToRoot(10)
        Standart()
        ToSee()
    End Sub

    ''' <summary>
    ''' Cancel runs first, so the working value and any pending operator are cleared before π
    ''' replaces the display.
    ''' </summary>
    Private Sub M3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M3.Click
        Cancel()
        NumText.Text = PI.ToString
    End Sub

    ''' <summary>
    ''' As M3_Click, for e.
    ''' </summary>
    Private Sub M4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M4.Click
        Cancel()
        NumText.Text = Math.E.ToString
    End Sub

    ''' <summary>
    ''' M201 to M203 call ChangeNum with 1, -1 and 0 and skip Standart, so the shifted form stays on
    ''' screen; here 25 becomes "2,5E1".
    ''' </summary>
    Private Sub M201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M201.Click
        PrepareC()
        ChangeNum(1)
        ToSee()
    End Sub

    ''' <summary>
    ''' Puts one power of ten into the mantissa, so 2,5E3 becomes "25E2".
    ''' </summary>
    Private Sub M202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M202.Click
        PrepareC()
        ChangeNum(-1)
        ToSee()
    End Sub

    ''' <summary>
    ''' Folds the exponent into the mantissa when it is within ±15, so 2,5E3 becomes "2500".
    ''' </summary>
    Private Sub M203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M203.Click
        PrepareC()
        ChangeNum(0)
        ToSee()
    End Sub

    ''' <summary>
    ''' Natural logarithm of |x|, with the exponent dropped. Zero is refused because Log(0) is
    ''' negative infinity, which the Decimal CN cannot hold.
    ''' </summary>
    Private Sub M5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M5.Click
        PrepareC()
        CD = 0
        If CN = 0 Then
            MessageBox.Show( _
            "Умножение на ноль в логарифмах невозможно!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If
        CN = Abs(CN)
        CN = Log(CN)
        ToSee()
    End Sub

    ''' <summary>
    ''' Base-10 logarithm of |x|, with the same zero check as M5_Click.
    ''' </summary>
    Private Sub M6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M6.Click
        PrepareC()
        CD = 0
        If CN = 0 Then
            MessageBox.Show( _
            "Умножение на ноль в логарифмах невозможно!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If
        CN = Abs(CN)
        CN = Log10(CN)
        ToSee()
    End Sub

    Private Sub M7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M7.Click
        PrepareC()
        CD = 0
        ' The argument is taken without sign and rounded to one decimal. Exp of up to 66,5 fits a
        ' Decimal, but 66,6 goes past Decimal's maximum and is refused.
        CN = Round(Abs(CN), 1)
        If CN > 66.5 Then
            MessageBox.Show( _
           "Очень большое число для нахождения его экспоненты!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If
        ' For 2,06, rounding gives 2,1 and the result is about 8,166.
        CN = Exp(CN)
        ToSee()
    End Sub

    ''' <summary>
    ''' Sets the plain-function tooltips at start, the same text that HypB_Click and InvB_Click
    ''' restore when their mode is turned off.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ToolTip1.SetToolTip(SinB, "Линейный синус" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
        ToolTip1.SetToolTip(CosB, "Линейный косинус" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
        ToolTip1.SetToolTip(TgB, "Линейный тангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
        ToolTip1.SetToolTip(CtgB, "Линейный котангенс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
        ToolTip1.SetToolTip(SecB, "Линейный секанс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
        ToolTip1.SetToolTip(CosecB, "Линейный косеканс" & vbCrLf & vbCrLf & _
                       "Возвращает значение линейной функции от углового " & _
                       "аргумента в радианах.")
    End Sub

    ''' <summary>
    ''' M021 to M023 round the mantissa to thousands, hundreds and tens; here 12345 becomes 12000.
    ''' </summary>
    Private Sub M021_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M021.Click
        PrepareC()
        ToRound(3)
        ToSee()
    End Sub

    Private Sub M022_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M022.Click
        PrepareC()
        ToRound(2)
        ToSee()
    End Sub

    Private Sub M023_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M023.Click
        PrepareC()
        ToRound(1)
        ToSee()
    End Sub

    ''' <summary>
    ''' Rounds the mantissa to a whole number; M025 to M028 keep 1 to 4 decimals.
    ''' </summary>
    Private Sub M024_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M024.Click
        PrepareC()
        ToRound(0)
        ToSee()
    End Sub

    Private Sub M025_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M025.Click
        PrepareC()
        ToRound(-1)
        ToSee()
    End Sub

    Private Sub M026_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M026.Click
        PrepareC()
        ToRound(-2)
        ToSee()
    End Sub

    Private Sub M027_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M027.Click
        PrepareC()
        ToRound(-3)
        ToSee()
    End Sub

    Private Sub M028_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M028.Click
        PrepareC()
        ToRound(-4)
        ToSee()
    End Sub

    ''' <summary>
    ''' Reciprocal built from both parts: 1/(m·10^d) = (1/m)·10^-d, so 4E3 becomes "0,25E-3".
    ''' Standart is not called, so the mantissa is not normalized.
    ''' </summary>
    Private Sub M8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M8.Click
        PrepareC()
        If CN = 0 Then
            MessageBox.Show( _
           "Деление на 0!", MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If
        CN = 1 / CN
        CD = -CD
        ToSee()
    End Sub

    ''' <summary>
    ''' Factorial of the rounded magnitude, with the exponent dropped. Values above 12 are refused
    ''' because 13! is 6 227 020 800, past the largest Integer F can hold, while 12! is 479 001 600.
    ''' </summary>
    Private Sub M9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M9.Click
        PrepareC()
        If Abs(CN) > 12 Then
            MessageBox.Show( _
           "Очень большое число для нахождения его факториала!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If
        CN = Abs(CN)
        CD = 0
        Dim F As Integer
        F = 1
        ' Convert.ToInt32 rounds to the nearest whole number with halves going to the even one, so
        ' 4,5 gives 4! = 24; 0 leaves the loop unrun and gives 1.
        I = Convert.ToInt32(CN)
        Do Until I < 1
            F = F * I
            I -= 1
        Loop
        CN = F
        ToSee()
    End Sub

    ''' <summary>
    ''' Same reciprocal as M8_Click.
    ''' </summary>
    Private Sub ObrB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObrB.Click
        PrepareC()
        If CN = 0 Then
            MessageBox.Show( _
           "Деление на 0!", MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If
        CN = 1 / CN
        CD = -CD
        ToSee()
    End Sub

    ''' <summary>
    ''' Same as M3_Click.
    ''' </summary>
    Private Sub PiB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PiB.Click
        Cancel()
        NumText.Text = PI.ToString
    End Sub

    ''' <summary>
    ''' Logarithm of |x| in the base picked from the list, where "e" means the natural log: 8 with
    ''' base 2 gives 3. The selection is cleared after each use, so the same base can be picked
    ''' again.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing SelectedItem in code raises this event again, and this check ends that second
        ' call.
        If ComboBox1.SelectedItem = Nothing Then
            Return
        End If
        PrepareC()
        CD = 0
        If CN = 0 Then
            MessageBox.Show( _
            "Умножение на ноль в логарифмах невозможно!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            ComboBox1.SelectedItem = Nothing
            Return
        End If
        CN = Abs(CN)
        If ComboBox1.SelectedItem = "e" Then
            CN = Log(CN)
            ToSee()
            ComboBox1.SelectedItem = Nothing
            Return
        End If
        Integer.TryParse(ComboBox1.SelectedItem, I)
        If I = 0 Then
            Beep()
            ComboBox1.SelectedItem = Nothing
            Return
        End If
        CN = Log(CN, I)
        ToSee()
        ComboBox1.SelectedItem = Nothing
    End Sub

    Private Sub M031_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M031.Click
        ' Shows the retry box again for as long as the user picks Retry; Cancel or closing it ends
        ' the loop.
        Do
            MBR = MessageBox.Show( _
           "Can not find file 'myhelp.dll' in application root directory", _
            "File isn't exist", MessageBoxButtons.RetryCancel, _
            MessageBoxIcon.Exclamation)
        Loop While MBR = DialogResult.Retry
    End Sub

    ''' <summary>
    ''' Opens a new About form as a modal dialog; ShowDialog returns when it closes.
    ''' </summary>
    Private Sub M032_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M032.Click
        Dim AboutBox As New About
        AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a new Explorer form the same way.
    ''' </summary>
    Private Sub M033_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M033.Click
        Dim BoxExplorer As New Explorer
        BoxExplorer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the rounded magnitude of the display in the radix chosen from the list, upper-cased,
    ''' so 100 in base 16 gives "64". Convert.ToString accepts only radix 2, 8, 10 or 16. Values
    ''' over 150 are refused, and the exponent is dropped.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedItem = Nothing Then
            Return
        End If
        PrepareC()
        CD = 0

        If CN = 0 Then
            MessageBox.Show( _
            "Деление на ноль невозможно!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            ComboBox2.SelectedItem = Nothing
            Return
        End If

        CN = Abs(CN)

        If CN > 150 Then
            MessageBox.Show( _
            "Очень большое число!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            ComboBox2.SelectedItem = Nothing
            Return
        End If

        Integer.TryParse(ComboBox2.SelectedItem, I2)

        If I2 = 0 Then
            Beep()
            Return
        End If

        ' Convert.ToInt32 rounds halves to even, so any value up to 0,5 becomes 0, which is shown
        ' and then beeped at.
        I = Convert.ToInt32(CN)
        NumText.Text = Convert.ToString(I, I2).ToUpper()

        If I = 0 Then
            Beep()
            ComboBox2.SelectedItem = Nothing
            Return
        End If
        ComboBox2.SelectedItem = Nothing
    End Sub

    ''' <summary>
    ''' Same conversion as ComboBox2, with the radix passed in and no upper-casing, so hexadecimal
    ''' letters come out in the lower case Convert.ToString writes.
    ''' </summary>
    Private Sub ToConv(ByVal n As Integer)
        PrepareC()
        CD = 0

        If CN = 0 Then
            MessageBox.Show( _
            "Деление на ноль невозможно!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If

        CN = Abs(CN)

        If CN > 150 Then
            MessageBox.Show( _
            "Очень большое число!", _
                MBT3, MessageBoxButtons.OK, MBI3)
            Return
        End If

        If n = 0 Then
            Beep()
            Return
        End If

        I = Convert.ToInt32(CN)
        NumText.Text = Convert.ToString(I, n)

        If I = 0 Then
            Beep()
            Return
        End If
    End Sub

    ''' <summary>
    ''' The three menu items call ToConv with base 2, 8 and 16.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ToConv(2)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        ToConv(8)
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ToConv(16)
    End Sub
End Class
