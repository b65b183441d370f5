<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.AddFunc = New System.Windows.Forms.ToolStripMenuItem
        Me.M1 = New System.Windows.Forms.ToolStripMenuItem
        Me.M11 = New System.Windows.Forms.ToolStripMenuItem
        Me.M12 = New System.Windows.Forms.ToolStripMenuItem
        Me.M13 = New System.Windows.Forms.ToolStripMenuItem
        Me.M14 = New System.Windows.Forms.ToolStripMenuItem
        Me.M15 = New System.Windows.Forms.ToolStripMenuItem
        Me.M16 = New System.Windows.Forms.ToolStripMenuItem
        Me.M17 = New System.Windows.Forms.ToolStripMenuItem
        Me.M18 = New System.Windows.Forms.ToolStripMenuItem
        Me.M19 = New System.Windows.Forms.ToolStripMenuItem
        Me.M2 = New System.Windows.Forms.ToolStripMenuItem
        Me.M21 = New System.Windows.Forms.ToolStripMenuItem
        Me.M22 = New System.Windows.Forms.ToolStripMenuItem
        Me.M23 = New System.Windows.Forms.ToolStripMenuItem
        Me.M24 = New System.Windows.Forms.ToolStripMenuItem
        Me.M25 = New System.Windows.Forms.ToolStripMenuItem
        Me.M26 = New System.Windows.Forms.ToolStripMenuItem
        Me.M27 = New System.Windows.Forms.ToolStripMenuItem
        Me.M28 = New System.Windows.Forms.ToolStripMenuItem
        Me.M29 = New System.Windows.Forms.ToolStripMenuItem
        Me.M02 = New System.Windows.Forms.ToolStripMenuItem
        Me.M021 = New System.Windows.Forms.ToolStripMenuItem
        Me.M022 = New System.Windows.Forms.ToolStripMenuItem
        Me.M023 = New System.Windows.Forms.ToolStripMenuItem
        Me.M024 = New System.Windows.Forms.ToolStripMenuItem
        Me.M025 = New System.Windows.Forms.ToolStripMenuItem
        Me.M026 = New System.Windows.Forms.ToolStripMenuItem
        Me.M027 = New System.Windows.Forms.ToolStripMenuItem
        Me.M028 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.M3 = New System.Windows.Forms.ToolStripMenuItem
        Me.M4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.M5 = New System.Windows.Forms.ToolStripMenuItem
        Me.M6 = New System.Windows.Forms.ToolStripMenuItem
        Me.M7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.M8 = New System.Windows.Forms.ToolStripMenuItem
        Me.M9 = New System.Windows.Forms.ToolStripMenuItem
        Me.MI3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MI31 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.M20 = New System.Windows.Forms.ToolStripMenuItem
        Me.M201 = New System.Windows.Forms.ToolStripMenuItem
        Me.M202 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.M203 = New System.Windows.Forms.ToolStripMenuItem
        Me.M03 = New System.Windows.Forms.ToolStripMenuItem
        Me.M031 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.M032 = New System.Windows.Forms.ToolStripMenuItem
        Me.M033 = New System.Windows.Forms.ToolStripMenuItem
        Me.NumText = New System.Windows.Forms.TextBox
        Me.IsB = New System.Windows.Forms.Button
        Me.PlusB = New System.Windows.Forms.Button
        Me.MinusB = New System.Windows.Forms.Button
        Me.UmnojB = New System.Windows.Forms.Button
        Me.DelitB = New System.Windows.Forms.Button
        Me.Num9B = New System.Windows.Forms.Button
        Me.Num8B = New System.Windows.Forms.Button
        Me.Num6B = New System.Windows.Forms.Button
        Me.CancelB = New System.Windows.Forms.Button
        Me.Num5B = New System.Windows.Forms.Button
        Me.Num3B = New System.Windows.Forms.Button
        Me.DelB = New System.Windows.Forms.Button
        Me.Num7B = New System.Windows.Forms.Button
        Me.Num2B = New System.Windows.Forms.Button
        Me.Num4B = New System.Windows.Forms.Button
        Me.CommaB = New System.Windows.Forms.Button
        Me.ZnakB = New System.Windows.Forms.Button
        Me.Num1B = New System.Windows.Forms.Button
        Me.Num0B = New System.Windows.Forms.Button
        Me.Step10B = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CtgB = New System.Windows.Forms.Button
        Me.TgB = New System.Windows.Forms.Button
        Me.SecB = New System.Windows.Forms.Button
        Me.CosB = New System.Windows.Forms.Button
        Me.CosecB = New System.Windows.Forms.Button
        Me.SinB = New System.Windows.Forms.Button
        Me.ToAngle = New System.Windows.Forms.Button
        Me.ToRad = New System.Windows.Forms.Button
        Me.SqrtB = New System.Windows.Forms.Button
        Me.SqpB = New System.Windows.Forms.Button
        Me.CubeB = New System.Windows.Forms.Button
        Me.PiB = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.InvB = New System.Windows.Forms.CheckBox
        Me.HypB = New System.Windows.Forms.CheckBox
        Me.ObrB = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFunc, Me.MI3, Me.M20, Me.M03})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(409, 27)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'AddFunc
        '
        Me.AddFunc.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M1, Me.M2, Me.M02, Me.ToolStripSeparator1, Me.M3, Me.M4, Me.ToolStripSeparator3, Me.M5, Me.M6, Me.M7, Me.ToolStripSeparator4, Me.M8, Me.M9})
        Me.AddFunc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.AddFunc.Name = "AddFunc"
        Me.AddFunc.Size = New System.Drawing.Size(122, 23)
        Me.AddFunc.Text = "Доп. Действия"
        '
        'M1
        '
        Me.M1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M11, Me.M12, Me.M13, Me.M14, Me.M15, Me.M16, Me.M17, Me.M18, Me.M19})
        Me.M1.Name = "M1"
        Me.M1.Size = New System.Drawing.Size(222, 24)
        Me.M1.Text = "Степени"
        Me.M1.ToolTipText = "Возводит число на экране" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в выбранную степень."
        '
        'M11
        '
        Me.M11.Name = "M11"
        Me.M11.Size = New System.Drawing.Size(106, 24)
        Me.M11.Text = "2"
        '
        'M12
        '
        Me.M12.Name = "M12"
        Me.M12.Size = New System.Drawing.Size(106, 24)
        Me.M12.Text = "3"
        '
        'M13
        '
        Me.M13.Name = "M13"
        Me.M13.Size = New System.Drawing.Size(106, 24)
        Me.M13.Text = "4"
        '
        'M14
        '
        Me.M14.Name = "M14"
        Me.M14.Size = New System.Drawing.Size(106, 24)
        Me.M14.Text = "5"
        '
        'M15
        '
        Me.M15.Name = "M15"
        Me.M15.Size = New System.Drawing.Size(106, 24)
        Me.M15.Text = "6"
        '
        'M16
        '
        Me.M16.Name = "M16"
        Me.M16.Size = New System.Drawing.Size(106, 24)
        Me.M16.Text = "7"
        '
        'M17
        '
        Me.M17.Name = "M17"
        Me.M17.Size = New System.Drawing.Size(106, 24)
        Me.M17.Text = "8"
        '
        'M18
        '
        Me.M18.Name = "M18"
        Me.M18.Size = New System.Drawing.Size(106, 24)
        Me.M18.Text = "9"
        '
        'M19
        '
        Me.M19.Name = "M19"
        Me.M19.Size = New System.Drawing.Size(106, 24)
        Me.M19.Text = "10"
        '
        'M2
        '
        Me.M2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M21, Me.M22, Me.M23, Me.M24, Me.M25, Me.M26, Me.M27, Me.M28, Me.M29})
        Me.M2.Name = "M2"
        Me.M2.Size = New System.Drawing.Size(222, 24)
        Me.M2.Text = "Корни"
        Me.M2.ToolTipText = "Находит корень выбранной степени" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "из числа на экр" & _
            "не."
        '
        'M21
        '
        Me.M21.Name = "M21"
        Me.M21.Size = New System.Drawing.Size(106, 24)
        Me.M21.Text = "2"
        '
        'M22
        '
        Me.M22.Name = "M22"
        Me.M22.Size = New System.Drawing.Size(106, 24)
        Me.M22.Text = "3"
        '
        'M23
        '
        Me.M23.Name = "M23"
        Me.M23.Size = New System.Drawing.Size(106, 24)
        Me.M23.Text = "4"
        '
        'M24
        '
        Me.M24.Name = "M24"
        Me.M24.Size = New System.Drawing.Size(106, 24)
        Me.M24.Text = "5"
        '
        'M25
        '
        Me.M25.Name = "M25"
        Me.M25.Size = New System.Drawing.Size(106, 24)
        Me.M25.Text = "6"
        '
        'M26
        '
        Me.M26.Name = "M26"
        Me.M26.Size = New System.Drawing.Size(106, 24)
        Me.M26.Text = "7"
        '
        'M27
        '
        Me.M27.Name = "M27"
        Me.M27.Size = New System.Drawing.Size(106, 24)
        Me.M27.Text = "8"
        '
        'M28
        '
        Me.M28.Name = "M28"
        Me.M28.Size = New System.Drawing.Size(106, 24)
        Me.M28.Text = "9"
        '
        'M29
        '
        Me.M29.Name = "M29"
        Me.M29.Size = New System.Drawing.Size(106, 24)
        Me.M29.Text = "10"
        '
        'M02
        '
        Me.M02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M021, Me.M022, Me.M023, Me.M024, Me.M025, Me.M026, Me.M027, Me.M028})
        Me.M02.Name = "M02"
        Me.M02.Size = New System.Drawing.Size(222, 24)
        Me.M02.Text = "Округлить"
        '
        'M021
        '
        Me.M021.Name = "M021"
        Me.M021.Size = New System.Drawing.Size(134, 24)
        Me.M021.Text = "1000"
        '
        'M022
        '
        Me.M022.Name = "M022"
        Me.M022.Size = New System.Drawing.Size(134, 24)
        Me.M022.Text = "100"
        '
        'M023
        '
        Me.M023.Name = "M023"
        Me.M023.Size = New System.Drawing.Size(134, 24)
        Me.M023.Text = "10"
        '
        'M024
        '
        Me.M024.Name = "M024"
        Me.M024.Size = New System.Drawing.Size(134, 24)
        Me.M024.Text = "1"
        '
        'M025
        '
        Me.M025.Name = "M025"
        Me.M025.Size = New System.Drawing.Size(134, 24)
        Me.M025.Text = "1,1"
        '
        'M026
        '
        Me.M026.Name = "M026"
        Me.M026.Size = New System.Drawing.Size(134, 24)
        Me.M026.Text = "1,11"
        '
        'M027
        '
        Me.M027.Name = "M027"
        Me.M027.Size = New System.Drawing.Size(134, 24)
        Me.M027.Text = "1,111"
        '
        'M028
        '
        Me.M028.Name = "M028"
        Me.M028.Size = New System.Drawing.Size(134, 24)
        Me.M028.Text = "1,1111"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(219, 6)
        '
        'M3
        '
        Me.M3.Name = "M3"
        Me.M3.Size = New System.Drawing.Size(222, 24)
        Me.M3.Text = "Число π"
        '
        'M4
        '
        Me.M4.Name = "M4"
        Me.M4.Size = New System.Drawing.Size(222, 24)
        Me.M4.Text = "Число e"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(219, 6)
        '
        'M5
        '
        Me.M5.Name = "M5"
        Me.M5.Size = New System.Drawing.Size(222, 24)
        Me.M5.Text = "Натур. Логарифм"
        Me.M5.ToolTipText = "Находит натуральный логарифм" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "от числа на экран" & _
            "е. Знак и степень" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10 игнорируются."
        '
        'M6
        '
        Me.M6.Name = "M6"
        Me.M6.Size = New System.Drawing.Size(222, 24)
        Me.M6.Text = "Десятич. Логарифм"
        Me.M6.ToolTipText = "Находит десятичный логарифм" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "от числа на экране. " & _
            "Знак и степень" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10 игнорируются."
        '
        'M7
        '
        Me.M7.Name = "M7"
        Me.M7.Size = New System.Drawing.Size(222, 24)
        Me.M7.Text = "Степень числа e"
        Me.M7.ToolTipText = "Возводит число e в степень" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "на экране. Оно берётс" & _
            "я по модулю" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и округляется до 1 десятичного" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "знака."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(219, 6)
        '
        'M8
        '
        Me.M8.Name = "M8"
        Me.M8.Size = New System.Drawing.Size(222, 24)
        Me.M8.Text = "Обратное число"
        '
        'M9
        '
        Me.M9.Name = "M9"
        Me.M9.Size = New System.Drawing.Size(222, 24)
        Me.M9.Text = "Факториал"
        Me.M9.ToolTipText = "Факториал от числа на экране." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Число берётся" & _
            " по модулю, а" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "степень 10 - отбрасывается."
        '
        'MI3
        '
        Me.MI3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI31})
        Me.MI3.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.MI3.Name = "MI3"
        Me.MI3.Size = New System.Drawing.Size(98, 23)
        Me.MI3.Text = "Сист счисл"
        '
        'MI31
        '
        Me.MI31.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem6, Me.ToolStripMenuItem9})
        Me.MI31.Name = "MI31"
        Me.MI31.Size = New System.Drawing.Size(193, 24)
        Me.MI31.Text = "Из Десятичной"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem2.Text = "2"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem6.Text = "8"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(152, 24)
        Me.ToolStripMenuItem9.Text = "16"
        '
        'M20
        '
        Me.M20.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M201, Me.M202, Me.ToolStripSeparator2, Me.M203})
        Me.M20.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.M20.Name = "M20"
        Me.M20.Size = New System.Drawing.Size(96, 23)
        Me.M20.Text = "Показатель"
        '
        'M201
        '
        Me.M201.Name = "M201"
        Me.M201.Size = New System.Drawing.Size(222, 24)
        Me.M201.Text = "Увеличить"
        '
        'M202
        '
        Me.M202.Name = "M202"
        Me.M202.Size = New System.Drawing.Size(222, 24)
        Me.M202.Text = "Уменьшить"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(219, 6)
        '
        'M203
        '
        Me.M203.Name = "M203"
        Me.M203.Size = New System.Drawing.Size(222, 24)
        Me.M203.Text = "В стандартный вид"
        '
        'M03
        '
        Me.M03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.M031, Me.ToolStripSeparator5, Me.M032, Me.M033})
        Me.M03.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.M03.Name = "M03"
        Me.M03.Size = New System.Drawing.Size(76, 23)
        Me.M03.Text = "Помощь"
        '
        'M031
        '
        Me.M031.Name = "M031"
        Me.M031.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.M031.Size = New System.Drawing.Size(252, 24)
        Me.M031.Text = "Справка"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(249, 6)
        '
        'M032
        '
        Me.M032.Name = "M032"
        Me.M032.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.M032.Size = New System.Drawing.Size(252, 24)
        Me.M032.Text = "О Scientific Calculator"
        '
        'M033
        '
        Me.M033.Name = "M033"
        Me.M033.Size = New System.Drawing.Size(252, 24)
        Me.M033.Text = "Сайт Автора"
        '
        'NumText
        '
        Me.NumText.Enabled = False
        Me.NumText.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumText.Location = New System.Drawing.Point(12, 30)
        Me.NumText.Name = "NumText"
        Me.NumText.Size = New System.Drawing.Size(394, 32)
        Me.NumText.TabIndex = 1
        Me.NumText.Text = "0"
        Me.NumText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IsB
        '
        Me.IsB.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.IsB.ForeColor = System.Drawing.Color.Black
        Me.IsB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.IsB.Location = New System.Drawing.Point(360, 212)
        Me.IsB.Name = "IsB"
        Me.IsB.Size = New System.Drawing.Size(46, 39)
        Me.IsB.TabIndex = 5
        Me.IsB.Text = "="
        Me.ToolTip1.SetToolTip(Me.IsB, "Вывести значение операции" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если никакая оп" & _
                "ерация не выбрана," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "преобразует число в наилучший" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "вид степени 10.")
        Me.IsB.UseVisualStyleBackColor = True
        '
        'PlusB
        '
        Me.PlusB.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.PlusB.ForeColor = System.Drawing.Color.Red
        Me.PlusB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PlusB.Location = New System.Drawing.Point(360, 173)
        Me.PlusB.Name = "PlusB"
        Me.PlusB.Size = New System.Drawing.Size(46, 39)
        Me.PlusB.TabIndex = 6
        Me.PlusB.Text = "+"
        Me.PlusB.UseVisualStyleBackColor = True
        '
        'MinusB
        '
        Me.MinusB.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.MinusB.ForeColor = System.Drawing.Color.Red
        Me.MinusB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MinusB.Location = New System.Drawing.Point(360, 136)
        Me.MinusB.Name = "MinusB"
        Me.MinusB.Size = New System.Drawing.Size(46, 39)
        Me.MinusB.TabIndex = 4
        Me.MinusB.Text = "−"
        Me.MinusB.UseVisualStyleBackColor = True
        '
        'UmnojB
        '
        Me.UmnojB.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.UmnojB.ForeColor = System.Drawing.Color.Red
        Me.UmnojB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UmnojB.Location = New System.Drawing.Point(360, 99)
        Me.UmnojB.Name = "UmnojB"
        Me.UmnojB.Size = New System.Drawing.Size(46, 39)
        Me.UmnojB.TabIndex = 2
        Me.UmnojB.Text = "×"
        Me.UmnojB.UseVisualStyleBackColor = True
        '
        'DelitB
        '
        Me.DelitB.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold)
        Me.DelitB.ForeColor = System.Drawing.Color.Red
        Me.DelitB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DelitB.Location = New System.Drawing.Point(360, 64)
        Me.DelitB.Name = "DelitB"
        Me.DelitB.Size = New System.Drawing.Size(46, 39)
        Me.DelitB.TabIndex = 3
        Me.DelitB.Text = "÷"
        Me.DelitB.UseVisualStyleBackColor = True
        '
        'Num9B
        '
        Me.Num9B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num9B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num9B.Location = New System.Drawing.Point(308, 104)
        Me.Num9B.Name = "Num9B"
        Me.Num9B.Size = New System.Drawing.Size(46, 39)
        Me.Num9B.TabIndex = 16
        Me.Num9B.Text = "9"
        Me.Num9B.UseVisualStyleBackColor = True
        '
        'Num8B
        '
        Me.Num8B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num8B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num8B.Location = New System.Drawing.Point(265, 104)
        Me.Num8B.Name = "Num8B"
        Me.Num8B.Size = New System.Drawing.Size(46, 39)
        Me.Num8B.TabIndex = 15
        Me.Num8B.Text = "8"
        Me.Num8B.UseVisualStyleBackColor = True
        '
        'Num6B
        '
        Me.Num6B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num6B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num6B.Location = New System.Drawing.Point(308, 139)
        Me.Num6B.Name = "Num6B"
        Me.Num6B.Size = New System.Drawing.Size(46, 39)
        Me.Num6B.TabIndex = 14
        Me.Num6B.Text = "6"
        Me.Num6B.UseVisualStyleBackColor = True
        '
        'CancelB
        '
        Me.CancelB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.CancelB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CancelB.Location = New System.Drawing.Point(288, 65)
        Me.CancelB.Name = "CancelB"
        Me.CancelB.Size = New System.Drawing.Size(69, 33)
        Me.CancelB.TabIndex = 17
        Me.CancelB.Text = "C"
        Me.ToolTip1.SetToolTip(Me.CancelB, "Очистить экран" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Удаляет" & _
                " число на экране" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и обнуляет все записанные" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "данн" & _
                "ые.")
        Me.CancelB.UseVisualStyleBackColor = True
        '
        'Num5B
        '
        Me.Num5B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num5B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num5B.Location = New System.Drawing.Point(265, 139)
        Me.Num5B.Name = "Num5B"
        Me.Num5B.Size = New System.Drawing.Size(46, 39)
        Me.Num5B.TabIndex = 20
        Me.Num5B.Text = "5"
        Me.Num5B.UseVisualStyleBackColor = True
        '
        'Num3B
        '
        Me.Num3B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num3B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num3B.Location = New System.Drawing.Point(308, 176)
        Me.Num3B.Name = "Num3B"
        Me.Num3B.Size = New System.Drawing.Size(46, 39)
        Me.Num3B.TabIndex = 19
        Me.Num3B.Text = "3"
        Me.Num3B.UseVisualStyleBackColor = True
        '
        'DelB
        '
        Me.DelB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.DelB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DelB.Location = New System.Drawing.Point(221, 65)
        Me.DelB.Name = "DelB"
        Me.DelB.Size = New System.Drawing.Size(69, 33)
        Me.DelB.TabIndex = 18
        Me.DelB.Text = "←"
        Me.ToolTip1.SetToolTip(Me.DelB, "Стереть последний ввод" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Удаляет самую " & _
                "правую цифру" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "или знак. Если число содержит" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "степень " & _
                "10 - удаляет степень.")
        Me.DelB.UseVisualStyleBackColor = True
        '
        'Num7B
        '
        Me.Num7B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num7B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num7B.Location = New System.Drawing.Point(222, 104)
        Me.Num7B.Name = "Num7B"
        Me.Num7B.Size = New System.Drawing.Size(46, 39)
        Me.Num7B.TabIndex = 9
        Me.Num7B.Text = "7"
        Me.Num7B.UseVisualStyleBackColor = True
        '
        'Num2B
        '
        Me.Num2B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num2B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num2B.Location = New System.Drawing.Point(265, 176)
        Me.Num2B.Name = "Num2B"
        Me.Num2B.Size = New System.Drawing.Size(46, 39)
        Me.Num2B.TabIndex = 8
        Me.Num2B.Text = "2"
        Me.Num2B.UseVisualStyleBackColor = True
        '
        'Num4B
        '
        Me.Num4B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num4B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num4B.Location = New System.Drawing.Point(222, 139)
        Me.Num4B.Name = "Num4B"
        Me.Num4B.Size = New System.Drawing.Size(46, 39)
        Me.Num4B.TabIndex = 7
        Me.Num4B.Text = "4"
        Me.Num4B.UseVisualStyleBackColor = True
        '
        'CommaB
        '
        Me.CommaB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.CommaB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CommaB.Location = New System.Drawing.Point(308, 213)
        Me.CommaB.Name = "CommaB"
        Me.CommaB.Size = New System.Drawing.Size(46, 39)
        Me.CommaB.TabIndex = 10
        Me.CommaB.Text = "."
        Me.CommaB.UseVisualStyleBackColor = True
        '
        'ZnakB
        '
        Me.ZnakB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ZnakB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ZnakB.Location = New System.Drawing.Point(265, 213)
        Me.ZnakB.Name = "ZnakB"
        Me.ZnakB.Size = New System.Drawing.Size(46, 39)
        Me.ZnakB.TabIndex = 13
        Me.ZnakB.Text = "±"
        Me.ZnakB.UseVisualStyleBackColor = True
        '
        'Num1B
        '
        Me.Num1B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num1B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num1B.Location = New System.Drawing.Point(222, 176)
        Me.Num1B.Name = "Num1B"
        Me.Num1B.Size = New System.Drawing.Size(46, 39)
        Me.Num1B.TabIndex = 12
        Me.Num1B.Text = "1"
        Me.Num1B.UseVisualStyleBackColor = True
        '
        'Num0B
        '
        Me.Num0B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Num0B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Num0B.Location = New System.Drawing.Point(222, 213)
        Me.Num0B.Name = "Num0B"
        Me.Num0B.Size = New System.Drawing.Size(46, 39)
        Me.Num0B.TabIndex = 11
        Me.Num0B.Text = "0"
        Me.Num0B.UseVisualStyleBackColor = True
        '
        'Step10B
        '
        Me.Step10B.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Step10B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Step10B.Location = New System.Drawing.Point(5, 180)
        Me.Step10B.Name = "Step10B"
        Me.Step10B.Size = New System.Drawing.Size(46, 34)
        Me.Step10B.TabIndex = 11
        Me.Step10B.Text = "E"
        Me.ToolTip1.SetToolTip(Me.Step10B, resources.GetString("Step10B.ToolTip"))
        Me.Step10B.UseVisualStyleBackColor = True
        '
        'CtgB
        '
        Me.CtgB.ForeColor = System.Drawing.Color.Olive
        Me.CtgB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CtgB.Location = New System.Drawing.Point(137, 167)
        Me.CtgB.Name = "CtgB"
        Me.CtgB.Size = New System.Drawing.Size(62, 23)
        Me.CtgB.TabIndex = 24
        Me.CtgB.Text = "ctg α"
        Me.ToolTip1.SetToolTip(Me.CtgB, "Функция Котангенс")
        Me.CtgB.UseVisualStyleBackColor = True
        '
        'TgB
        '
        Me.TgB.ForeColor = System.Drawing.Color.ForestGreen
        Me.TgB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TgB.Location = New System.Drawing.Point(137, 146)
        Me.TgB.Name = "TgB"
        Me.TgB.Size = New System.Drawing.Size(62, 23)
        Me.TgB.TabIndex = 25
        Me.TgB.Text = "tg α"
        Me.ToolTip1.SetToolTip(Me.TgB, "Функция Тангенс")
        Me.TgB.UseVisualStyleBackColor = True
        '
        'SecB
        '
        Me.SecB.ForeColor = System.Drawing.Color.Olive
        Me.SecB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SecB.Location = New System.Drawing.Point(137, 188)
        Me.SecB.Name = "SecB"
        Me.SecB.Size = New System.Drawing.Size(62, 23)
        Me.SecB.TabIndex = 26
        Me.SecB.Text = "sec α"
        Me.ToolTip1.SetToolTip(Me.SecB, "Функция Секанс")
        Me.SecB.UseVisualStyleBackColor = True
        '
        'CosB
        '
        Me.CosB.ForeColor = System.Drawing.Color.ForestGreen
        Me.CosB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CosB.Location = New System.Drawing.Point(137, 125)
        Me.CosB.Name = "CosB"
        Me.CosB.Size = New System.Drawing.Size(62, 23)
        Me.CosB.TabIndex = 21
        Me.CosB.Text = "cos α"
        Me.ToolTip1.SetToolTip(Me.CosB, "Функция Косинус")
        Me.CosB.UseVisualStyleBackColor = True
        '
        'CosecB
        '
        Me.CosecB.ForeColor = System.Drawing.Color.Olive
        Me.CosecB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CosecB.Location = New System.Drawing.Point(137, 209)
        Me.CosecB.Name = "CosecB"
        Me.CosecB.Size = New System.Drawing.Size(62, 23)
        Me.CosecB.TabIndex = 22
        Me.CosecB.Text = "cosec α"
        Me.ToolTip1.SetToolTip(Me.CosecB, "Функция Косеканс")
        Me.CosecB.UseVisualStyleBackColor = True
        '
        'SinB
        '
        Me.SinB.ForeColor = System.Drawing.Color.ForestGreen
        Me.SinB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinB.Location = New System.Drawing.Point(137, 104)
        Me.SinB.Name = "SinB"
        Me.SinB.Size = New System.Drawing.Size(62, 23)
        Me.SinB.TabIndex = 23
        Me.SinB.Text = "sin α"
        Me.ToolTip1.SetToolTip(Me.SinB, "Функция Синус")
        Me.SinB.UseVisualStyleBackColor = True
        '
        'ToAngle
        '
        Me.ToAngle.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToAngle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToAngle.Location = New System.Drawing.Point(73, 220)
        Me.ToAngle.Name = "ToAngle"
        Me.ToAngle.Size = New System.Drawing.Size(62, 23)
        Me.ToAngle.TabIndex = 22
        Me.ToAngle.Text = "To ∟"
        Me.ToolTip1.SetToolTip(Me.ToAngle, "В градусы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Перевести радиан" & _
                "ное значение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в доли градуса.")
        Me.ToAngle.UseVisualStyleBackColor = True
        '
        'ToRad
        '
        Me.ToRad.ForeColor = System.Drawing.Color.OrangeRed
        Me.ToRad.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToRad.Location = New System.Drawing.Point(5, 220)
        Me.ToRad.Name = "ToRad"
        Me.ToRad.Size = New System.Drawing.Size(62, 23)
        Me.ToRad.TabIndex = 22
        Me.ToRad.Text = "To π/2"
        Me.ToolTip1.SetToolTip(Me.ToRad, "В радианы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Перевести градусное" & _
                " значение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в радианы.")
        Me.ToRad.UseVisualStyleBackColor = True
        '
        'SqrtB
        '
        Me.SqrtB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SqrtB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SqrtB.Location = New System.Drawing.Point(85, 65)
        Me.SqrtB.Name = "SqrtB"
        Me.SqrtB.Size = New System.Drawing.Size(46, 34)
        Me.SqrtB.TabIndex = 9
        Me.SqrtB.Text = "√"
        Me.ToolTip1.SetToolTip(Me.SqrtB, "Квадратный корень")
        Me.SqrtB.UseVisualStyleBackColor = True
        '
        'SqpB
        '
        Me.SqpB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SqpB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SqpB.Location = New System.Drawing.Point(85, 99)
        Me.SqpB.Name = "SqpB"
        Me.SqpB.Size = New System.Drawing.Size(46, 28)
        Me.SqpB.TabIndex = 9
        Me.SqpB.Text = "x²"
        Me.ToolTip1.SetToolTip(Me.SqpB, "Квадрат числа")
        Me.SqpB.UseVisualStyleBackColor = True
        '
        'CubeB
        '
        Me.CubeB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.CubeB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CubeB.Location = New System.Drawing.Point(85, 125)
        Me.CubeB.Name = "CubeB"
        Me.CubeB.Size = New System.Drawing.Size(46, 28)
        Me.CubeB.TabIndex = 9
        Me.CubeB.Text = "x³"
        Me.ToolTip1.SetToolTip(Me.CubeB, "Куб числа")
        Me.CubeB.UseVisualStyleBackColor = True
        '
        'PiB
        '
        Me.PiB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.PiB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PiB.Location = New System.Drawing.Point(52, 180)
        Me.PiB.Name = "PiB"
        Me.PiB.Size = New System.Drawing.Size(32, 34)
        Me.PiB.TabIndex = 9
        Me.PiB.Text = "π"
        Me.ToolTip1.SetToolTip(Me.PiB, "Число π")
        Me.PiB.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"e", "2", "3", "5", "7", "8", "10", "12", "15", "20", "25"})
        Me.ComboBox1.Location = New System.Drawing.Point(12, 95)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(67, 23)
        Me.ComboBox1.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Найти логарифм числа на" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "экране с выбранным осново" & _
                "нием." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Число будет взято без знака" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и без степ" & _
                "ени 10.")
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"2", "8", "16"})
        Me.ComboBox2.Location = New System.Drawing.Point(12, 147)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(67, 23)
        Me.ComboBox2.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.ComboBox2, "Переводит число на экране" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "из десятичной в выбранну" & _
                "ю" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "систему счёта. Число не должно" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "пр" & _
                "евышать 150.")
        '
        'InvB
        '
        Me.InvB.Location = New System.Drawing.Point(137, 64)
        Me.InvB.Name = "InvB"
        Me.InvB.Size = New System.Drawing.Size(81, 17)
        Me.InvB.TabIndex = 27
        Me.InvB.Text = "Обратная"
        Me.InvB.UseVisualStyleBackColor = True
        '
        'HypB
        '
        Me.HypB.Location = New System.Drawing.Point(137, 84)
        Me.HypB.Name = "HypB"
        Me.HypB.Size = New System.Drawing.Size(85, 19)
        Me.HypB.TabIndex = 27
        Me.HypB.Text = "Гипербол."
        Me.HypB.UseVisualStyleBackColor = True
        '
        'ObrB
        '
        Me.ObrB.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold)
        Me.ObrB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ObrB.Location = New System.Drawing.Point(90, 180)
        Me.ObrB.Name = "ObrB"
        Me.ObrB.Size = New System.Drawing.Size(46, 34)
        Me.ObrB.TabIndex = 9
        Me.ObrB.Text = "1/x"
        Me.ObrB.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Логарифмы"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Сист счисл"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 253)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.HypB)
        Me.Controls.Add(Me.InvB)
        Me.Controls.Add(Me.CtgB)
        Me.Controls.Add(Me.TgB)
        Me.Controls.Add(Me.SecB)
        Me.Controls.Add(Me.CosB)
        Me.Controls.Add(Me.ToRad)
        Me.Controls.Add(Me.ToAngle)
        Me.Controls.Add(Me.CosecB)
        Me.Controls.Add(Me.SinB)
        Me.Controls.Add(Me.Num9B)
        Me.Controls.Add(Me.Num8B)
        Me.Controls.Add(Me.Num6B)
        Me.Controls.Add(Me.CancelB)
        Me.Controls.Add(Me.Num5B)
        Me.Controls.Add(Me.Num3B)
        Me.Controls.Add(Me.DelB)
        Me.Controls.Add(Me.CubeB)
        Me.Controls.Add(Me.SqpB)
        Me.Controls.Add(Me.PiB)
        Me.Controls.Add(Me.ObrB)
        Me.Controls.Add(Me.SqrtB)
        Me.Controls.Add(Me.Num7B)
        Me.Controls.Add(Me.Num2B)
        Me.Controls.Add(Me.Num4B)
        Me.Controls.Add(Me.CommaB)
        Me.Controls.Add(Me.ZnakB)
        Me.Controls.Add(Me.Num1B)
        Me.Controls.Add(Me.Step10B)
        Me.Controls.Add(Me.Num0B)
        Me.Controls.Add(Me.IsB)
        Me.Controls.Add(Me.PlusB)
        Me.Controls.Add(Me.MinusB)
        Me.Controls.Add(Me.UmnojB)
        Me.Controls.Add(Me.DelitB)
        Me.Controls.Add(Me.NumText)
        Me.Controls.Add(Me.MainMenu)
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Научный Калькулятор"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents NumText As System.Windows.Forms.TextBox
    Friend WithEvents IsB As System.Windows.Forms.Button
    Friend WithEvents PlusB As System.Windows.Forms.Button
    Friend WithEvents MinusB As System.Windows.Forms.Button
    Friend WithEvents UmnojB As System.Windows.Forms.Button
    Friend WithEvents DelitB As System.Windows.Forms.Button
    Friend WithEvents Num9B As System.Windows.Forms.Button
    Friend WithEvents Num8B As System.Windows.Forms.Button
    Friend WithEvents Num6B As System.Windows.Forms.Button
    Friend WithEvents CancelB As System.Windows.Forms.Button
    Friend WithEvents Num5B As System.Windows.Forms.Button
    Friend WithEvents Num3B As System.Windows.Forms.Button
    Friend WithEvents DelB As System.Windows.Forms.Button
    Friend WithEvents Num7B As System.Windows.Forms.Button
    Friend WithEvents Num2B As System.Windows.Forms.Button
    Friend WithEvents Num4B As System.Windows.Forms.Button
    Friend WithEvents CommaB As System.Windows.Forms.Button
    Friend WithEvents ZnakB As System.Windows.Forms.Button
    Friend WithEvents Num1B As System.Windows.Forms.Button
    Friend WithEvents Num0B As System.Windows.Forms.Button
    Friend WithEvents Step10B As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CtgB As System.Windows.Forms.Button
    Friend WithEvents TgB As System.Windows.Forms.Button
    Friend WithEvents SecB As System.Windows.Forms.Button
    Friend WithEvents CosB As System.Windows.Forms.Button
    Friend WithEvents CosecB As System.Windows.Forms.Button
    Friend WithEvents SinB As System.Windows.Forms.Button
    Friend WithEvents InvB As System.Windows.Forms.CheckBox
    Friend WithEvents HypB As System.Windows.Forms.CheckBox
    Friend WithEvents ToAngle As System.Windows.Forms.Button
    Friend WithEvents ToRad As System.Windows.Forms.Button
    Friend WithEvents SqrtB As System.Windows.Forms.Button
    Friend WithEvents SqpB As System.Windows.Forms.Button
    Friend WithEvents CubeB As System.Windows.Forms.Button
    Friend WithEvents AddFunc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M201 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M202 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M021 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M022 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M023 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M024 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M025 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M026 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M027 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M028 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObrB As System.Windows.Forms.Button
    Friend WithEvents PiB As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents M03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M031 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents M032 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents M033 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents MI3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MI31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
