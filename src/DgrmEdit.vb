' Turns axis formulas typed as text, made of value names joined by +, -, * and /, into numbers.
' ConvertString splits a formula into alternating operand and operator tokens and hands each token
' to SetAxes. SetAxes looks the token up in the name table chosen by TypeDgrm and reads the
' matching field of rsGrafData's current row into bdCol. ConvertString then copies bdCol into
' arInp2, so arInp2 ends up holding field values and operator signs in formula order. Interpritate
' takes a formula whose operands are already numbers and computes it, doing * and / before + and
' -, each left to right. Before ConvertString runs, rsGrafData must be open and positioned on the
' wanted row, and TypeDgrm must be set.
Option Explicit On

Imports System.Math

Module DgrmEdit
    ''' <summary>
    ''' Source of every value SetAxes reads. Only the current record is used, so the caller must
    ''' open the recordset and move to the row being plotted before calling ConvertString.
    ''' </summary>
    Public rsGrafData As New ADODB.Recordset
    ''' <summary>
    ''' Although it is typed String, SetAxes fills it with a field value converted through CSng and
    ''' then to text, or with the token itself when no name matches. It only passes one result from
    ''' SetAxes to ConvertString, and each token's call overwrites it.
    ''' </summary>
    Public bdCol As String                         'имя параметра из базы данных, присвоенного оси
    ''' <summary>
    ''' arInp2 is zero-based and follows the token order of the last formula given to ConvertString:
    ''' even indexes hold operand values and odd indexes hold the operator signs. TypeDgrm selects
    ''' which of SetAxes' six name tables is used, and it is read at the moment ConvertString runs.
    ''' </summary>
    Public arInp2() As String, TypeDgrm As Integer 'массив хранения сохраняемого в БД задания осей
    ''' <summary>
    ''' These four signs both split a formula into tokens and select the arithmetic. Every other
    ''' character, including spaces, digits, parentheses and the decimal separator, becomes part of
    ''' an operand.
    ''' </summary>
    Public Const opPlus As String = "+"
    Public Const opMinus As String = "-"
    Public Const opDivide As String = "/"
    Public Const opMult As String = "*"

    ''' <summary>
    ''' Computes a formula whose operands are numbers written as text, with no parentheses or unary
    ''' signs. Tokens go into arParam starting at index 1, with operands at odd indexes and
    ''' operators at even ones; index 0 is never used. Each reduction writes its result into the
    ''' left operand's slot as text and shifts the rest of the array two places left, so CDbl parses
    ''' the intermediate value again at the next step.
    ''' </summary>
    Public Function Interpritate(ByVal strLine As String) As Double
        Dim arParam() As String
        Dim prmName As String
        Dim i, j, k As Integer
        Dim nextChar As String
        Dim curNum As Integer
        Dim charOp As String
        Dim StripStart As Integer
        Dim curOp As String
        Dim maxStrip As Integer

        ' An empty formula is not treated as an error: it returns 0 without the message box that
        ' the Catch shows.
        If strLine = "" Then
            Interpritate = 0
            Exit Function
        End If

        Try
            'вычленяются параметры и арифметические операторы в массив arParam()
            prmName = ""
            ' Starting at 1 puts the first operand at index 1. For "3+4", at the "+" curNum
            ' becomes 2, arParam(2) = "+" and arParam(1) = "3", then curNum becomes 3; after the
            ' loop arParam(3) = "4".
            curNum = 1
            For i = 1 To Len(strLine)
                nextChar = Mid$(strLine, i, 1)      'текущий знак в строке ввода
                ' A sign at the very start, as in "-5", or two signs in a row, stores an empty
                ' operand. CDbl then fails on that empty text and the Catch returns 0.
                If nextChar = opPlus Or nextChar = opMinus _
                        Or nextChar = opDivide Or nextChar = opMult Then
                    curNum = curNum + 1 'новый элемент в массиве arParam()
                    ' The array grows only as far as the operator slot. The operand slot just
                    ' before it already exists from the previous growth, and the ReDim after the
                    ' loop adds the slot for the last operand.
                    ReDim Preserve arParam(curNum)
                    arParam(curNum) = nextChar
                    arParam(curNum - 1) = Trim(prmName)
                    prmName = ""
                    curNum = curNum + 1
                Else
                    prmName = prmName & nextChar    'наращиваем текст с тек. моменту пар.
                End If
            Next

            'последняя строка - равняется последнему параметру
            ReDim Preserve arParam(curNum)
            ' This last operand is stored without the Trim that the operands inside the loop get.
            arParam(curNum) = prmName


            ' The first pass reduces * and / together, left to right, and the third pass reduces
            ' + and - together, left to right; the other passes then find nothing left. For "8/2*2"
            ' the quotient is taken first, giving 4*2 = 8. For "5-2+1" the difference is taken
            ' first, giving 3+1 = 4.
            For i = 1 To 4          'операции выполняются от последней к первой:
                'т.е.сначала умножения и деления, затем сложения и вычитания, слева направо
                Select Case i
                    Case 1
                        charOp = opMult
                    Case 2
                        charOp = opDivide
                    Case 3
                        charOp = opPlus
                    Case 4
                        charOp = opMinus
                End Select
                'для тек. opPlus перечень текущих операций выполняются последовательно
                For j = 1 To curNum - 1
                    ' Passes 2 and 4 find nothing, because pass 1 has already used up every / and
                    ' pass 3 every -. The extra terms in this condition are what make * with /,
                    ' and + with -, share a single left-to-right pass.
                    If arParam(j) = charOp Or (i = 1 And arParam(j) = opDivide) _
                            Or (i = 3 And arParam(j) = opMinus) Then     'тек. операция начинает выполняться
                        curOp = arParam(j)
                        Select Case curOp
                            Case opMult
                                ' Each branch reads both neighbours as text and stores the Double
                                ' result back into a String slot through implicit conversion.
                                ' Dividing by zero does not throw here, since both operands are
                                ' Double.
                                arParam(j - 1) = CDbl(arParam(j - 1)) * CDbl(arParam(j + 1))
                            Case opDivide
                                arParam(j - 1) = CDbl(arParam(j - 1)) / CDbl(arParam(j + 1))
                            Case opPlus
                                arParam(j - 1) = CDbl(arParam(j - 1)) + CDbl(arParam(j + 1))
                            Case opMinus
                                arParam(j - 1) = CDbl(arParam(j - 1)) - CDbl(arParam(j + 1))
                        End Select
                        arParam(j) = "" 'затирается текущая операция
                        arParam(j + 1) = "" 'и второй ее параметр

                        'удаляются из массива взаимодействующие параметры
                        StripStart = j
                        ' The shift by two closes the gap left by the operator and its right
                        ' operand. For "2+3*4", pass 1 turns 2,+,3,*,4 into 2,+,12 and pass 3 then
                        ' gives 14. The largest index read is k + 2 = curNum, which stays inside
                        ' the array.
                        maxStrip = curNum - 2
                        For k = StripStart To maxStrip
                            arParam(k) = arParam(k + 2)
                        Next k

                        ' After the shift, the last two slots still hold copies of the values that
                        ' moved left. Blanking them leaves "" at the tail, so later scans see no
                        ' operator there and only index 1 keeps a value at the end.
                        arParam(curNum - 1) = ""
                        arParam(curNum) = ""

                        ' Stepping j back makes the Next revisit the same index, which now holds
                        ' the operator that followed. For "2*3*4", index 2 first gives 6, the
                        ' revisit at index 2 then gives 24, and no sign is skipped.
                        j = j - 1   'т.к. количество параметров и операций уменьшилось
                    End If
                Next j

            Next i
            'переменная должна содержать значение в единственной
            Interpritate = CDbl(arParam(1))

        Catch ex As Exception
            ' Inside a Catch, Err reflects the caught exception. The user sees one message, and
            ' the function then returns 0.
            MsgBox("Ошибка #" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Внимание! Неверный формат ввода!")
            Interpritate = 0

        End Try

    End Function

    ''' <summary>
    ''' Splits a formula the same way Interpritate does, but starting at index 0. Each token is
    ''' replaced with whatever SetAxes leaves in bdCol and stored in arInp2 at the same index.
    ''' Operators and tokens that match no name, such as numeric constants, come back unchanged, so
    ''' the operand/operator alternation is kept. Nothing is computed here.
    ''' </summary>
    Public Sub ConvertString(ByVal sIn As String)
        Dim arParam() As String
        Dim prmName As String
        Dim i, j, curNum As Integer
        Dim nextChar, nameAxe As String

        ' An empty formula leaves arInp2 as a single empty entry, so it evaluates to 0.
        If sIn = "" Then
            ReDim arInp2(0)
            Exit Sub
        End If

        Try
            'вычленяются параметры и арифметические операторы в массив arParam()
            curNum = 0
            prmName = ""
            For i = 1 To Len(sIn)
                nextChar = Mid$(sIn, i, 1)      'текущий знак в строке ввода
                If nextChar = opPlus Or nextChar = opMinus _
                        Or nextChar = opDivide Or nextChar = opMult Then
                    curNum = curNum + 1
                    'новый элемент в массиве arParam()
                    ReDim Preserve arParam(curNum)
                    arParam(curNum) = nextChar
                    arParam(curNum - 1) = Trim(prmName)
                    prmName = ""
                    curNum = curNum + 1
                Else
                    prmName = prmName & nextChar
                End If
            Next

            'последняя строка - равняется последнему параметру
            ReDim Preserve arParam(curNum)
            ' The last name is trimmed so that trailing spaces do not stop the exact match in
            ' SetAxes.
            arParam(curNum) = Trim(prmName)
            'новый массив для сохранения названий вводимых параметров
            For j = 0 To UBound(arParam)
                'имя большей оси
                nameAxe = arParam(j)
                ' SetAxes reports only through bdCol, so its value has to be copied out before the
                ' next token's call overwrites it.
                SetAxes(nameAxe, TypeDgrm)
                ' The first iteration resizes arInp2 to a single entry, which discards anything
                ' left over from an earlier formula. Each later step adds one entry, so the array
                ' ends with as many entries as arParam.
                ReDim Preserve arInp2(j)
                arInp2(j) = bdCol
            Next j

        Catch ex As Exception
            ' If SetAxes fails on a token, for example because the field is missing or CSng cannot
            ' convert its value, arInp2 keeps only the entries built before that token.
            MsgBox("Ошибка #" & Err.Number & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Внимание! Неверный формат ввода!")

        End Try

    End Sub
    ''' <summary>
    ''' Maps one token to a value for the group number td by reading the field of rsGrafData's
    ''' current row that the name selects, and leaves the result in bdCol. Each group has its own
    ''' table, so the same name can point to different fields: FeO reads InpValue6 in group 1 but
    ''' InpValue7 in group 2. Names are compared as whole strings, so Fe, Fe3 and FeO never match
    ''' one another. A name that matches nothing in its group, including an operator sign, is passed
    ''' through unchanged.
    ''' </summary>
    Private Sub SetAxes(ByVal nameAxe As String, ByVal td As Integer)
        'выявление названий столбцов из бд с данными по параметру оси
        If td = 1 Then
            If nameAxe = "SiO2" Then
                ' CSng limits each value to single precision before it is turned into text in
                ' bdCol.
                bdCol = CSng(rsGrafData.Fields("InpValue1").Value)
            ElseIf nameAxe = "TiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue2").Value)
            ElseIf nameAxe = "Al2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue3").Value)
            ElseIf nameAxe = "Cr2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue4").Value)
            ElseIf nameAxe = "FeO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue6").Value)
            ElseIf nameAxe = "MnO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue7").Value)
            ElseIf nameAxe = "MgO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue8").Value)
            ElseIf nameAxe = "CaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue9").Value)
            ElseIf nameAxe = "Na2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue10").Value)
            ElseIf nameAxe = "K2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue11").Value)

            ElseIf nameAxe = "Si" Then
                ' Cation names are looked up in the same chain as the oxides. Because the
                ' comparison is exact, Si cannot be mistaken for SiO2.
                bdCol = CSng(rsGrafData.Fields("CValue1").Value)
            ElseIf nameAxe = "Ti" Then
                bdCol = CSng(rsGrafData.Fields("CValue2").Value)
            ElseIf nameAxe = "Al" Then
                bdCol = CSng(rsGrafData.Fields("CValue3").Value)
            ElseIf nameAxe = "Cr" Then
                bdCol = CSng(rsGrafData.Fields("CValue4").Value)
            ElseIf nameAxe = "Fe3" Then
                bdCol = CSng(rsGrafData.Fields("CValue5").Value)
            ElseIf nameAxe = "Fe" Then
                bdCol = CSng(rsGrafData.Fields("CValue6").Value)
            ElseIf nameAxe = "Mn" Then
                bdCol = CSng(rsGrafData.Fields("CValue7").Value)
            ElseIf nameAxe = "Mg" Then
                bdCol = CSng(rsGrafData.Fields("CValue8").Value)
            ElseIf nameAxe = "Ca" Then
                bdCol = CSng(rsGrafData.Fields("CValue9").Value)
            ElseIf nameAxe = "Na" Then
                bdCol = CSng(rsGrafData.Fields("CValue10").Value)
            ElseIf nameAxe = "K" Then
                bdCol = CSng(rsGrafData.Fields("CValue11").Value)

            ElseIf nameAxe = "Pyr" Then
                bdCol = CSng(rsGrafData.Fields("Minal1").Value)
            ElseIf nameAxe = "Alm" Then
                bdCol = CSng(rsGrafData.Fields("Minal2").Value)
            ElseIf nameAxe = "Spess" Then
                bdCol = CSng(rsGrafData.Fields("Minal3").Value)
            ElseIf nameAxe = "Andr" Then
                bdCol = CSng(rsGrafData.Fields("Minal4").Value)
            ElseIf nameAxe = "Gross" Then
                bdCol = CSng(rsGrafData.Fields("Minal5").Value)
            ElseIf nameAxe = "Uvar" Then
                bdCol = CSng(rsGrafData.Fields("Minal6").Value)

            ElseIf nameAxe = "XFe" Then
                bdCol = CSng(rsGrafData.Fields("ModValue1").Value)
            ElseIf nameAxe = "XMn" Then
                bdCol = CSng(rsGrafData.Fields("ModValue4").Value)
            ElseIf nameAxe = "XMg" Then
                ' In this group XMg reads ModValue2, ModMg ModValue3 and XMn ModValue4, as frmGarnet
                ' stores them, so the ModValue order differs from groups 2 and 5.
                bdCol = CSng(rsGrafData.Fields("ModValue2").Value)
            ElseIf nameAxe = "XCa" Then
                bdCol = CSng(rsGrafData.Fields("ModValue5").Value)
            ElseIf nameAxe = "ModMg" Then
                bdCol = CSng(rsGrafData.Fields("ModValue3").Value)

            Else  'непосредственный ввод вместо плюсов и минусов 
                ' Operator tokens from ConvertString also end up here, which is what keeps each
                ' sign in arInp2 between its two operand values.
                bdCol = nameAxe
            End If
            'для гранатов
        End If
        '--------------------------------------------------------------------------------------------
        If td = 2 Then
            ' This table adds V2O3, BaO, F, Cl and water to the group 1 oxides. Most InpValue and
            ' CValue indexes are therefore shifted relative to group 1, so a branch cannot be
            ' copied between groups without renumbering it.
            If nameAxe = "SiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue1").Value)
            ElseIf nameAxe = "TiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue2").Value)
            ElseIf nameAxe = "Al2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue3").Value)
            ElseIf nameAxe = "Cr2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue4").Value)
            ElseIf nameAxe = "V2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue5").Value)
            ElseIf nameAxe = "Fe2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue6").Value)
            ElseIf nameAxe = "FeO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue7").Value)
            ElseIf nameAxe = "MnO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue8").Value)
            ElseIf nameAxe = "MgO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue9").Value)
            ElseIf nameAxe = "CaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue10").Value)
            ElseIf nameAxe = "BaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue11").Value)
            ElseIf nameAxe = "Na2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue12").Value)
            ElseIf nameAxe = "K2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue13").Value)
            ElseIf nameAxe = "F" Then
                bdCol = CSng(rsGrafData.Fields("InpValue14").Value)
            ElseIf nameAxe = "Cl" Then
                bdCol = CSng(rsGrafData.Fields("InpValue15").Value)
            ElseIf nameAxe = "H2Oplus" Then
                bdCol = CSng(rsGrafData.Fields("InpValue16").Value)
            ElseIf nameAxe = "H2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue17").Value)

            ElseIf nameAxe = "Si" Then
                bdCol = CSng(rsGrafData.Fields("CValue1").Value)
            ElseIf nameAxe = "Ti" Then
                bdCol = CSng(rsGrafData.Fields("CValue2").Value)
            ElseIf nameAxe = "Al" Then
                bdCol = CSng(rsGrafData.Fields("CValue3").Value)
            ElseIf nameAxe = "Cr" Then
                bdCol = CSng(rsGrafData.Fields("CValue4").Value)
            ElseIf nameAxe = "V" Then
                bdCol = CSng(rsGrafData.Fields("CValue5").Value)
            ElseIf nameAxe = "Fe3" Then
                bdCol = CSng(rsGrafData.Fields("CValue6").Value)
            ElseIf nameAxe = "Fe" Then
                bdCol = CSng(rsGrafData.Fields("CValue7").Value)
            ElseIf nameAxe = "Mn" Then
                bdCol = CSng(rsGrafData.Fields("CValue8").Value)
            ElseIf nameAxe = "Mg" Then
                bdCol = CSng(rsGrafData.Fields("CValue9").Value)
            ElseIf nameAxe = "Ca" Then
                bdCol = CSng(rsGrafData.Fields("CValue10").Value)
            ElseIf nameAxe = "Ba" Then
                bdCol = CSng(rsGrafData.Fields("CValue11").Value)
            ElseIf nameAxe = "Na" Then
                bdCol = CSng(rsGrafData.Fields("CValue12").Value)
            ElseIf nameAxe = "K" Then
                bdCol = CSng(rsGrafData.Fields("CValue13").Value)
            ElseIf nameAxe = "F" Then
                bdCol = CSng(rsGrafData.Fields("CValue14").Value)
            ElseIf nameAxe = "Cl" Then
                bdCol = CSng(rsGrafData.Fields("CValue15").Value)
            ElseIf nameAxe = "OH" Then
                bdCol = CSng(rsGrafData.Fields("CValue16").Value)
            ElseIf nameAxe = "AlIV" Then
                ' Site-specific names such as AlIV, FeC and NaA exist only here and in part in
                ' groups 3 and 5. Typed for any other group, they pass through as text.
                bdCol = CSng(rsGrafData.Fields("CValue17").Value)
            ElseIf nameAxe = "AlVI" Then
                bdCol = CSng(rsGrafData.Fields("CValue18").Value)
            ElseIf nameAxe = "FeC" Then
                bdCol = CSng(rsGrafData.Fields("CValue19").Value)
            ElseIf nameAxe = "FeB" Then
                bdCol = CSng(rsGrafData.Fields("CValue20").Value)
            ElseIf nameAxe = "MnC" Then
                bdCol = CSng(rsGrafData.Fields("CValue21").Value)
            ElseIf nameAxe = "MnB" Then
                bdCol = CSng(rsGrafData.Fields("CValue22").Value)
            ElseIf nameAxe = "MgC" Then
                bdCol = CSng(rsGrafData.Fields("CValue23").Value)
            ElseIf nameAxe = "MgB" Then
                bdCol = CSng(rsGrafData.Fields("CValue24").Value)
            ElseIf nameAxe = "NaB" Then
                bdCol = CSng(rsGrafData.Fields("CValue25").Value)
            ElseIf nameAxe = "NaA" Then
                bdCol = CSng(rsGrafData.Fields("CValue26").Value)

            ElseIf nameAxe = "XFe" Then
                bdCol = CSng(rsGrafData.Fields("ModValue2").Value)
            ElseIf nameAxe = "XMn" Then
                bdCol = CSng(rsGrafData.Fields("ModValue3").Value)
            ElseIf nameAxe = "XMg" Then
                bdCol = CSng(rsGrafData.Fields("ModValue1").Value)
            ElseIf nameAxe = "XCa" Then
                bdCol = CSng(rsGrafData.Fields("ModValue4").Value)
            ElseIf nameAxe = "ModMg" Then
                bdCol = CSng(rsGrafData.Fields("ModValue5").Value)

            Else 'непосредственный ввод вместо плюсов и минусов 
                bdCol = nameAxe
            End If
        End If
        '--------------------------------------------------------------------------
        If td = 3 Then  'для пироксенов 

            ' In this table AlIV and AlVI read CValue13 and CValue14, compared with CValue17 and
            ' CValue18 in groups 2 and 5. End-member names read from Minal11 onward.
            If nameAxe = "SiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue1").Value)
            ElseIf nameAxe = "TiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue2").Value)
            ElseIf nameAxe = "Al2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue3").Value)
            ElseIf nameAxe = "Cr2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue4").Value)
            ElseIf nameAxe = "Fe2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue5").Value)
            ElseIf nameAxe = "FeO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue6").Value)
            ElseIf nameAxe = "MnO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue7").Value)
            ElseIf nameAxe = "MgO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue8").Value)
            ElseIf nameAxe = "CaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue9").Value)
            ElseIf nameAxe = "Na2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue10").Value)
            ElseIf nameAxe = "K2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue11").Value)

            ElseIf nameAxe = "Si" Then
                bdCol = CSng(rsGrafData.Fields("CValue1").Value)
            ElseIf nameAxe = "Ti" Then
                bdCol = CSng(rsGrafData.Fields("CValue2").Value)
            ElseIf nameAxe = "Al" Then
                bdCol = CSng(rsGrafData.Fields("CValue3").Value)
            ElseIf nameAxe = "Cr" Then
                bdCol = CSng(rsGrafData.Fields("CValue4").Value)
            ElseIf nameAxe = "Fe3" Then
                bdCol = CSng(rsGrafData.Fields("CValue5").Value)
            ElseIf nameAxe = "Fe" Then
                bdCol = CSng(rsGrafData.Fields("CValue6").Value)
            ElseIf nameAxe = "Mn" Then
                bdCol = CSng(rsGrafData.Fields("CValue7").Value)
            ElseIf nameAxe = "Mg" Then
                bdCol = CSng(rsGrafData.Fields("CValue8").Value)
            ElseIf nameAxe = "Ca" Then
                bdCol = CSng(rsGrafData.Fields("CValue9").Value)
            ElseIf nameAxe = "Na" Then
                bdCol = CSng(rsGrafData.Fields("CValue10").Value)
            ElseIf nameAxe = "K" Then
                bdCol = CSng(rsGrafData.Fields("CValue11").Value)

            ElseIf nameAxe = "AlIV" Then
                bdCol = CSng(rsGrafData.Fields("CValue13").Value)
            ElseIf nameAxe = "AlVI" Then
                bdCol = CSng(rsGrafData.Fields("CValue14").Value)
            ElseIf nameAxe = "Fe3T" Then
                bdCol = CSng(rsGrafData.Fields("CValue15").Value)
            ElseIf nameAxe = "Fe3M1" Then
                bdCol = CSng(rsGrafData.Fields("CValue16").Value)
            ElseIf nameAxe = "Enst" Then
                bdCol = CSng(rsGrafData.Fields("Minal11").Value)
            ElseIf nameAxe = "Fslt" Then
                bdCol = CSng(rsGrafData.Fields("Minal12").Value)
            ElseIf nameAxe = "Woll" Then
                bdCol = CSng(rsGrafData.Fields("Minal13").Value)
            ElseIf nameAxe = "Jad" Then
                bdCol = CSng(rsGrafData.Fields("Minal14").Value)
            ElseIf nameAxe = "Aeg" Then
                bdCol = CSng(rsGrafData.Fields("Minal15").Value)
            ElseIf nameAxe = "Cmf" Then
                bdCol = CSng(rsGrafData.Fields("Minal16").Value)
            ElseIf nameAxe = "J" Then
                bdCol = CSng(rsGrafData.Fields("Minal17").Value)
            ElseIf nameAxe = "Q" Then
                bdCol = CSng(rsGrafData.Fields("Minal18").Value)
            ElseIf nameAxe = "XFe" Then
                bdCol = CSng(rsGrafData.Fields("ModValue1").Value)
            ElseIf nameAxe = "XMn" Then
                bdCol = CSng(rsGrafData.Fields("ModValue3").Value)
            ElseIf nameAxe = "XMg" Then
                bdCol = CSng(rsGrafData.Fields("ModValue2").Value)
            ElseIf nameAxe = "XCa" Then
                ' ModMg has no entry in this group, so it falls to the Else and stays as plain
                ' text.
                bdCol = CSng(rsGrafData.Fields("ModValue4").Value)
            Else
                bdCol = nameAxe
            End If
        End If
        '----------------------------------------------------------------------------
        If td = 4 Then  'для полевых шпатов

            ' This table has no Cr2O3, so InpValue4 is Fe2O3 here. The model values are XCa, XNa
            ' and XK, so XFe or XMg typed for this group pass through unchanged.
            If nameAxe = "SiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue1").Value)
            ElseIf nameAxe = "TiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue2").Value)
            ElseIf nameAxe = "Al2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue3").Value)
            ElseIf nameAxe = "Fe2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue4").Value)
            ElseIf nameAxe = "FeO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue5").Value)
            ElseIf nameAxe = "MnO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue6").Value)
            ElseIf nameAxe = "MgO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue7").Value)
            ElseIf nameAxe = "CaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue8").Value)
            ElseIf nameAxe = "BaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue9").Value)
            ElseIf nameAxe = "SrO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue10").Value)
            ElseIf nameAxe = "Na2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue11").Value)
            ElseIf nameAxe = "K2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue12").Value)

            ElseIf nameAxe = "Si" Then
                bdCol = CSng(rsGrafData.Fields("CValue1").Value)
            ElseIf nameAxe = "Ti" Then
                bdCol = CSng(rsGrafData.Fields("CValue2").Value)
            ElseIf nameAxe = "Al" Then
                bdCol = CSng(rsGrafData.Fields("CValue3").Value)
            ElseIf nameAxe = "Fe3" Then
                bdCol = CSng(rsGrafData.Fields("CValue4").Value)
            ElseIf nameAxe = "Fe" Then
                bdCol = CSng(rsGrafData.Fields("CValue5").Value)
            ElseIf nameAxe = "Mn" Then
                bdCol = CSng(rsGrafData.Fields("CValue6").Value)
            ElseIf nameAxe = "Mg" Then
                bdCol = CSng(rsGrafData.Fields("CValue7").Value)
            ElseIf nameAxe = "Ca" Then
                bdCol = CSng(rsGrafData.Fields("CValue8").Value)
            ElseIf nameAxe = "Ba" Then
                bdCol = CSng(rsGrafData.Fields("CValue9").Value)
            ElseIf nameAxe = "Sr" Then
                bdCol = CSng(rsGrafData.Fields("CValue10").Value)
            ElseIf nameAxe = "Na" Then
                bdCol = CSng(rsGrafData.Fields("CValue11").Value)
            ElseIf nameAxe = "K" Then
                bdCol = CSng(rsGrafData.Fields("CValue12").Value)

            ElseIf nameAxe = "Alb" Then
                bdCol = CSng(rsGrafData.Fields("Minal1").Value)
            ElseIf nameAxe = "Anort" Then
                bdCol = CSng(rsGrafData.Fields("Minal2").Value)
            ElseIf nameAxe = "Kfs" Then
                bdCol = CSng(rsGrafData.Fields("Minal3").Value)

            ElseIf nameAxe = "XCa" Then
                bdCol = CSng(rsGrafData.Fields("ModValue1").Value)
            ElseIf nameAxe = "XNa" Then
                bdCol = CSng(rsGrafData.Fields("ModValue2").Value)
            ElseIf nameAxe = "XK" Then
                bdCol = CSng(rsGrafData.Fields("ModValue3").Value)

            Else
                bdCol = nameAxe
            End If
        End If
        '---------------------------------------------------------------------------
        If td = 5 Then      'для фебиомаров

            ' The oxide and cation indexes match group 2 up to CValue18, but the table stops
            ' there. Names such as FeC or NaA, which group 2 reads, stay as text in this group.
            If nameAxe = "SiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue1").Value)
            ElseIf nameAxe = "TiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue2").Value)
            ElseIf nameAxe = "Al2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue3").Value)
            ElseIf nameAxe = "Cr2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue4").Value)
            ElseIf nameAxe = "V2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue5").Value)
            ElseIf nameAxe = "Fe2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue6").Value)
            ElseIf nameAxe = "FeO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue7").Value)
            ElseIf nameAxe = "MnO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue8").Value)
            ElseIf nameAxe = "MgO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue9").Value)
            ElseIf nameAxe = "CaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue10").Value)
            ElseIf nameAxe = "BaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue11").Value)
            ElseIf nameAxe = "Na2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue12").Value)
            ElseIf nameAxe = "K2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue13").Value)
            ElseIf nameAxe = "F" Then
                bdCol = CSng(rsGrafData.Fields("InpValue14").Value)
            ElseIf nameAxe = "Cl" Then
                bdCol = CSng(rsGrafData.Fields("InpValue15").Value)
            ElseIf nameAxe = "H2Oplus" Then
                bdCol = CSng(rsGrafData.Fields("InpValue16").Value)
            ElseIf nameAxe = "H2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue17").Value)

            ElseIf nameAxe = "Si" Then
                bdCol = CSng(rsGrafData.Fields("CValue1").Value)
            ElseIf nameAxe = "Ti" Then
                bdCol = CSng(rsGrafData.Fields("CValue2").Value)
            ElseIf nameAxe = "Al" Then
                bdCol = CSng(rsGrafData.Fields("CValue3").Value)
            ElseIf nameAxe = "Cr" Then
                bdCol = CSng(rsGrafData.Fields("CValue4").Value)
            ElseIf nameAxe = "V" Then
                bdCol = CSng(rsGrafData.Fields("CValue5").Value)
            ElseIf nameAxe = "Fe3" Then
                bdCol = CSng(rsGrafData.Fields("CValue6").Value)
            ElseIf nameAxe = "Fe" Then
                bdCol = CSng(rsGrafData.Fields("CValue7").Value)
            ElseIf nameAxe = "Mn" Then
                bdCol = CSng(rsGrafData.Fields("CValue8").Value)
            ElseIf nameAxe = "Mg" Then
                bdCol = CSng(rsGrafData.Fields("CValue9").Value)
            ElseIf nameAxe = "Ca" Then
                bdCol = CSng(rsGrafData.Fields("CValue10").Value)
            ElseIf nameAxe = "Ba" Then
                bdCol = CSng(rsGrafData.Fields("CValue11").Value)
            ElseIf nameAxe = "Na" Then
                bdCol = CSng(rsGrafData.Fields("CValue12").Value)
            ElseIf nameAxe = "K" Then
                bdCol = CSng(rsGrafData.Fields("CValue13").Value)
            ElseIf nameAxe = "F" Then
                bdCol = CSng(rsGrafData.Fields("CValue14").Value)
            ElseIf nameAxe = "Cl" Then
                bdCol = CSng(rsGrafData.Fields("CValue15").Value)
            ElseIf nameAxe = "OH" Then
                bdCol = CSng(rsGrafData.Fields("CValue16").Value)
            ElseIf nameAxe = "AlIV" Then
                bdCol = CSng(rsGrafData.Fields("CValue17").Value)
            ElseIf nameAxe = "AlVI" Then
                bdCol = CSng(rsGrafData.Fields("CValue18").Value)

            ElseIf nameAxe = "Flogopyte" Then
                bdCol = CSng(rsGrafData.Fields("Minal1").Value)
            ElseIf nameAxe = "Annyte" Then
                bdCol = CSng(rsGrafData.Fields("Minal2").Value)

            ElseIf nameAxe = "XFe" Then
                bdCol = CSng(rsGrafData.Fields("ModValue2").Value)
            ElseIf nameAxe = "XMn" Then
                bdCol = CSng(rsGrafData.Fields("ModValue3").Value)
            ElseIf nameAxe = "XMg" Then
                bdCol = CSng(rsGrafData.Fields("ModValue1").Value)
            ElseIf nameAxe = "XCa" Then
                bdCol = CSng(rsGrafData.Fields("ModValue4").Value)
            Else
                bdCol = nameAxe
            End If
        End If
        '----------------------------------------------------------------------------
        If td = 6 Then      'для амфиболов
            ' In this group Sr, Ba, Ni, Cr and Zr read oxide-table fields InpValue19 to
            ' InpValue23. There are no cation names at all, so Si, Al and similar names pass
            ' through as text.
            If nameAxe = "SiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue1").Value)
            ElseIf nameAxe = "TiO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue2").Value)
            ElseIf nameAxe = "Al2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue3").Value)
            ElseIf nameAxe = "Fe2O3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue4").Value)
            ElseIf nameAxe = "FeO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue5").Value)
            ElseIf nameAxe = "MnO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue6").Value)
            ElseIf nameAxe = "MgO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue7").Value)
            ElseIf nameAxe = "CaO" Then
                bdCol = CSng(rsGrafData.Fields("InpValue8").Value)
            ElseIf nameAxe = "Na2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue9").Value)
            ElseIf nameAxe = "K2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue10").Value)
            ElseIf nameAxe = "P2O5" Then
                bdCol = CSng(rsGrafData.Fields("InpValue11").Value)
            ElseIf nameAxe = "H2Oplus" Then
                bdCol = CSng(rsGrafData.Fields("InpValue12").Value)
            ElseIf nameAxe = "H2O" Then
                bdCol = CSng(rsGrafData.Fields("InpValue13").Value)
            ElseIf nameAxe = "CO2" Then
                bdCol = CSng(rsGrafData.Fields("InpValue14").Value)
            ElseIf nameAxe = "SO3" Then
                bdCol = CSng(rsGrafData.Fields("InpValue15").Value)
            ElseIf nameAxe = "S" Then
                bdCol = CSng(rsGrafData.Fields("InpValue16").Value)
            ElseIf nameAxe = "F" Then
                bdCol = CSng(rsGrafData.Fields("InpValue17").Value)
            ElseIf nameAxe = "Cl" Then
                bdCol = CSng(rsGrafData.Fields("InpValue18").Value)
            ElseIf nameAxe = "Sr" Then
                bdCol = CSng(rsGrafData.Fields("InpValue19").Value)
            ElseIf nameAxe = "Ba" Then
                bdCol = CSng(rsGrafData.Fields("InpValue20").Value)
            ElseIf nameAxe = "Ni" Then
                bdCol = CSng(rsGrafData.Fields("InpValue21").Value)
            ElseIf nameAxe = "Cr" Then
                bdCol = CSng(rsGrafData.Fields("InpValue22").Value)
            ElseIf nameAxe = "Zr" Then
                bdCol = CSng(rsGrafData.Fields("InpValue23").Value)

            ElseIf nameAxe = "ГМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal1").Value)
            ElseIf nameAxe = "ТМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal2").Value)
            ElseIf nameAxe = "ЖМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal3").Value)
            ElseIf nameAxe = "ФМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal4").Value)
            ElseIf nameAxe = "НКМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal5").Value)
            ElseIf nameAxe = "АМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal6").Value)
            ElseIf nameAxe = "ЩМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal7").Value)
            ElseIf nameAxe = "ЗМ" Then
                bdCol = CSng(rsGrafData.Fields("Minal8").Value)
            ElseIf nameAxe = "SumNaK" Then
                bdCol = CSng(rsGrafData.Fields("Minal9").Value)

            ElseIf nameAxe = "XFe" Then
                ' XMg has no entry here; this group uses XMg1 and XMg2 instead.
                bdCol = CSng(rsGrafData.Fields("ModValue1").Value)
            ElseIf nameAxe = "XMg1" Then
                bdCol = CSng(rsGrafData.Fields("ModValue2").Value)
            ElseIf nameAxe = "XMg2" Then
                bdCol = CSng(rsGrafData.Fields("ModValue3").Value)
            ElseIf nameAxe = "XCa" Then
                bdCol = CSng(rsGrafData.Fields("ModValue4").Value)
            Else
                ' Numeric constants typed in a formula end up here and reach arInp2 exactly as
                ' written.
                bdCol = nameAxe  ' существующие буквенно-цифровые наименования переменных          
            End If
        End If
    End Sub
End Module
