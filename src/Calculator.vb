''' <summary>
''' A Windows Forms calculator that keeps a running subtotal and one pending operator. Digit and
''' decimal handlers build the current number in TextBox1, and operator handlers pass their symbol
''' to op_Click. op_Click applies the previous operator to the subtotal and the displayed number,
''' shows the result and stores the new operator as pending. Each op_Click call also appends the
''' display text and the operator to the entries log. The shared newNoStarted flag decides whether
''' the next digit extends the display or replaces it, and display text beginning with "Infinity"
''' marks an error that blocks most input until C resets it.
''' </summary>
Public Class Calculator

    Private Declare Sub Sleep Lib "Kernel32.dll" (ByVal dwMilliseconds As Long)
    Private Declare Function timeGetTime Lib "WinMM.dll" () As Long

#Region "Declaration part"
    ''' <summary>
    ''' True while the user is typing digits of a number; set False after any result is shown so
    ''' that the next digit starts a fresh number instead of appending.
    ''' </summary>
    Dim newNoStarted As Boolean

    ''' <summary>
    ''' Accumulator holding the result so far; the pending operator in prevOp is applied to it when
    ''' the next operator arrives.
    ''' </summary>
    Dim subTotal As Decimal

    ''' <summary>
    ''' The pending operator; "" means none, so the next operator just loads the display into
    ''' subTotal.
    ''' </summary>
    Dim prevOp As String

    'array to store entry to the textbox
    Dim entries() As String

    'number of rows in the above array
    Dim entriesUBound As Integer

    'row index of the entries array
    Dim entryIndex As Integer
    'true if the current entries are being replayed
    Dim replayingNow As Boolean
    Dim debugMessenger As Boolean
    'declarations for memory buttons
    Dim memoryNum As Decimal
    ''' <summary>
    ''' False until the first M+ or M- press, which then sets memoryNum instead of adding to it.
    ''' </summary>
    Dim memoryStart As Boolean
    Dim copied As Decimal

#End Region
    Public Sub op_Click(ByVal op As String)

        ' Error text beginning with "Infinity" gives Val 0, so no operator may run on it, and
        ' replay mode freezes input.
        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            'can't enter a number
            Exit Sub
        End If

        ' Makes room for two slots per call. Trace: with entriesUBound 0 and entryIndex 0, 0 < 1
        ' grows the array to indices 0..2; after writing slots 0 and 1, entryIndex is 2, and 2 < 3
        ' grows it to 0..4 on the next call.
        If entriesUBound < entryIndex + 1 Then 'checks if the array has room for the next two entries
            entriesUBound += 2
            ReDim Preserve entries(entriesUBound)
        End If

        entries(entryIndex) = TextBox1.Text
        entryIndex += 1 'increment the next entry index by 1
        entries(entryIndex) = op
        entryIndex += 1


        Select Case prevOp
            ' After a unary result or "=", the display already holds the result, so the subtotal
            ' is reloaded from it. Example "7 + 3 =": + loads 7, = applies "+" to give 10, then
            ' resets subTotal to 0.
            Case "", "sqr", "cube", "="
                subTotal = Val(TextBox1.Text)
            Case "+"
                subTotal += Val(TextBox1.Text)
            Case "-"
                subTotal -= Val(TextBox1.Text)
            Case "*"
                subTotal *= Val(TextBox1.Text)
            Case "/"
                If Val(TextBox1.Text) = 0 Then
                    TextBox1.Text = "Infinity : Cannot perform division"
                    ' Clearing prevOp and subTotal keeps a later operator from using the abandoned
                    ' calculation; only btnC has no error guard, so it is the way back to normal
                    ' input.
                    prevOp = ""
                    subTotal = 0
                    newNoStarted = False
                    Exit Sub
                End If
                subTotal /= Val(TextBox1.Text)
            Case "\"
                ' Integer division rounds its operands to whole numbers first, so a divisor such
                ' as 0.4 or 0.5 rounds to 0 and must be rejected here as well.
                If Math.Round(Val(TextBox1.Text)) = 0 Then
                    TextBox1.Text = "Infinity : Cannot perform integer division"
                    prevOp = ""
                    subTotal = 0
                    newNoStarted = False
                    Exit Sub
                End If
                subTotal \= Val(TextBox1.Text)
            Case "mod"
                If Val(TextBox1.Text) = 0 Then
                    TextBox1.Text = "Infinity : Cannot calculate remainder"
                    prevOp = ""
                    subTotal = 0
                    newNoStarted = False
                    Exit Sub
                End If
                subTotal = subTotal Mod Val(TextBox1.Text)
            Case "rtn"
                subTotal = subTotal ^ (Val(TextBox1.Text))
            Case "nrt"
                ' The nth root is computed as a power of 1/n; for example a subtotal of 27 with n
                ' = 3 gives 27 ^ (1/3) = 3.
                subTotal = subTotal ^ (1 / Val(TextBox1.Text))


        End Select
        ' Unary operators act at once: sqr and cube use the subtotal after the pending operator
        ' has been applied, while sqrt takes the displayed number.
        Select Case op
            Case "sqr"
                subTotal = subTotal ^ 2
                TextBox1.Text = Str(subTotal)
            Case "cube"
                subTotal = subTotal ^ 3
                TextBox1.Text = Str(subTotal)
            Case "sqrt"
                subTotal = Val(TextBox1.Text) ^ 0.5
                TextBox1.Text = Str(subTotal)
        End Select
        ' Str puts a leading space before non-negative numbers, so the display reads " 10" rather
        ' than "10".
        TextBox1.Text = Str(subTotal)
        prevOp = op
        newNoStarted = False
        ' Clearing the subtotal after "=" is harmless, because prevOp "=" makes the next operator
        ' reload it from the display.
        If op = "=" Then
            subTotal = 0
        End If
    End Sub
    Public Sub num_click(ByVal digit As String)

        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            'can't enter a number
            Exit Sub
        End If

        ' A display of exactly "0" is replaced instead of extended, so there is no leading zero
        ' such as "05".
        If newNoStarted And TextBox1.Text <> "0" Then
            TextBox1.Text = TextBox1.Text & digit
        Else
            newNoStarted = True
            TextBox1.Text = digit
        End If
    End Sub
    ''' <summary>
    ''' Each digit button passes its digit as a string to num_click, which holds all the entry
    ''' logic.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn1.Click
        num_click("1")
    End Sub

    Private Sub btn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn2.Click
        num_click("2")
    End Sub

    Private Sub btn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3.Click
        num_click("3")
    End Sub


    Private Sub btn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn4.Click
        num_click("4")
    End Sub


    Private Sub btn5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn5.Click
        num_click("5")
    End Sub

    Private Sub btn6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn6.Click
        num_click("6")
    End Sub


    Private Sub btn7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn7.Click
        num_click("7")
    End Sub


    Private Sub btn8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn8.Click
        num_click("8")
    End Sub


    Private Sub btn9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9.Click
        num_click("9")
    End Sub


    Private Sub btn0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0.Click
        num_click("0")
    End Sub


    Private Sub btnDec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDec.Click
        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            'can't enter a number
            Exit Sub
        End If

        ' Only one decimal point is allowed per number, and starting a number with the point shows
        ' "0.".
        If newNoStarted Then
            If InStr(TextBox1.Text, ".") = 0 Then
                TextBox1.Text = TextBox1.Text & "."
            End If
        Else
            newNoStarted = True
            TextBox1.Text = "0."
        End If
    End Sub

    Private Sub btnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click
        op_Click("+")
    End Sub

    Private Sub btnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinus.Click
        op_Click("-")
    End Sub

    Private Sub btnMult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMult.Click
        op_Click("*")
    End Sub

    Private Sub btnDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivide.Click
        op_Click("/")
    End Sub

    ''' <summary>
    ''' Works on the displayed value only and leaves prevOp and the subtotal untouched.
    ''' </summary>
    Private Sub btnSqrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSqrt.Click
        ' Val of the error text is 0, so this handler runs during an error and replaces the
        ' message with " 0".
        If Val(TextBox1.Text) < 0 Then
            TextBox1.Text = "Infinity : Invalid input"
            newNoStarted = False
            Exit Sub
        End If
        TextBox1.Text = Str(Val(TextBox1.Text) ^ 0.5)
        newNoStarted = False

    End Sub

    Private Sub btnEquals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquals.Click
        op_Click("=")
    End Sub

    Private Sub btnIntDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntDivide.Click
        op_Click("\")
    End Sub

    Private Sub btnMod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMod.Click
        op_Click("mod")
    End Sub

#Region "Memory buttons part"

    Private Sub memAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memAdd.Click

        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            Exit Sub
        End If

        ' Adding to a cleared memory gives the same result as a first press, because memclear
        ' leaves memoryNum at 0.
        If memoryStart Then
            memoryNum += Val(TextBox1.Text)
        Else
            memoryStart = True
            memoryNum = Val(TextBox1.Text)
        End If


        ' MemStat shows the sign of the stored value and is blank when memory holds zero.
        If memoryNum > 0 Then
            MemStat.Text = "M+"
        ElseIf memoryNum < 0 Then
            MemStat.Text = "M-"
        ElseIf memoryNum = 0 Then
            MemStat.Text = ""
        End If
    End Sub

    Private Sub MemMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemMinus.Click
        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            Exit Sub
        End If


        If memoryStart Then
            memoryNum -= Val(TextBox1.Text)
        Else
            memoryStart = True
            memoryNum = -Val(TextBox1.Text)
        End If


        If memoryNum > 0 Then
            MemStat.Text = "M+"
        ElseIf memoryNum < 0 Then
            MemStat.Text = "M-"
        ElseIf memoryNum = 0 Then
            MemStat.Text = ""
        End If
    End Sub

    Private Sub memre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memre.Click
        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            Exit Sub
        End If
        TextBox1.Text = Str(memoryNum)
        ' The recalled value is treated as a finished result, so typing a digit replaces it.
        newNoStarted = False
    End Sub

    Private Sub memclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memclear.Click
        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            Exit Sub
        End If
        memoryNum = 0
        MemStat.Text = ""
    End Sub
#End Region

    Private Sub btnC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnC.Click
        If replayingNow Then
            Exit Sub
        End If

        subTotal = 0
        TextBox1.Text = "0"
        prevOp = ""
        newNoStarted = False
        ' Rewinding entryIndex makes later op_Click calls overwrite the log from its start; the
        ' array keeps its size.
        entryIndex = 0
    End Sub
    Private Sub btnCE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCE.Click
        If InStr(TextBox1.Text, "Infinity") = 1 Or replayingNow Then
            'can't enter a number
            Exit Sub
        End If
        TextBox1.Text = "0"
        newNoStarted = False
    End Sub
    Private Sub plumin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plumin.Click
        ' Skipping zero keeps "0" from becoming "-0" and ignores error text, whose Val is 0.
        If Val(TextBox1.Text) = 0 Then Exit Sub


        ' Contains finds a minus anywhere in the text, and Mid drops the first character, so the
        ' sign is expected to be at the front.
        If TextBox1.Text.Contains("-") Then
            TextBox1.Text = Mid(TextBox1.Text, 2)
        Else
            TextBox1.Text = "-" & TextBox1.Text
        End If
    End Sub

    Private Sub Calculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
