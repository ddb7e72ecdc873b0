Imports PritaZa

Public Class CalculatorTests
    ''' <summary>
    ''' StartMain disposes forms left from earlier tests, so Opened finds this test's calculator.
    ''' </summary>
    Private Shared Function OpenCalculator() As Calculator
        StartMain().CalculatorToolStripMenuItem.PerformClick()
        Return Opened(Of Calculator)()
    End Function

    ''' <summary>
    ''' Clicks the buttons in order, as a user keying a sequence.
    ''' </summary>
    Private Shared Sub Keys(ByVal ParamArray buttons() As Button)
        For Each b As Button In buttons
            b.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub DigitsDecimalPointAndPlusMinus()
        OnUI(Sub()
                 Dim c As Calculator = OpenCalculator()
                 ' The leading 0 is expected to be dropped and the second point ignored, giving
                 ' "12.50".
                 Keys(c.btn0, c.btn1, c.btn2, c.btnDec, c.btn5, c.btnDec, c.btn0)
                 Assert.Equal("12.50", c.TextBox1.Text)
                 Keys(c.plumin)
                 Assert.Equal("-12.50", c.TextBox1.Text)
                 Keys(c.plumin)
                 Assert.Equal("12.50", c.TextBox1.Text)
                 ' A fresh entry after an operator that starts with the point shows "0.".
                 Keys(c.btnPlus, c.btnDec)
                 Assert.Equal("0.", c.TextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub OperatorsClearsAndDivisionByZero()
        OnUI(Sub()
                 Dim c As Calculator = OpenCalculator()
                 ' Operators apply left to right, with no precedence: 3×4=12, 12−2=10, 10÷5=2.
                 ' Precedence would give 11.6.
                 Keys(c.btn3, c.btnMult, c.btn4, c.btnMinus, c.btn2, c.btnDivide, c.btn5, c.btnEquals)
                 Assert.Equal(2, Val(c.TextBox1.Text))
                 ' CE clears only the entry, so 5 + 3 CE then 4 = gives 9.
                 Keys(c.btn5, c.btnPlus, c.btn3, c.btnCE)
                 Assert.Equal("0", c.TextBox1.Text)
                 Keys(c.btn4, c.btnEquals)
                 Assert.Equal(9, Val(c.TextBox1.Text))
                 ' C also drops the pending 6 +, so 2 = gives 2.
                 Keys(c.btn6, c.btnPlus, c.btnC, c.btn2, c.btnEquals)
                 Assert.Equal(2, Val(c.TextBox1.Text))
                 Keys(c.btn8, c.btnDivide, c.btn0, c.btnEquals)
                 Assert.Equal("Infinity : Cannot perform division", c.TextBox1.Text)
                 ' The error text stays through further keys until C clears it.
                 Keys(c.btn5, c.btnPlus, c.btnCE)
                 Assert.Equal("Infinity : Cannot perform division", c.TextBox1.Text)
                 Keys(c.btnC)
                 Assert.Equal("0", c.TextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub SquareRootOfTheDisplayKeepsThePendingSumAndRefusesANegative()
        OnUI(Sub()
                 Dim c As Calculator = OpenCalculator()
                 ' √16 replaces only the entry, so = then adds it to 9: 9+4=13.
                 Keys(c.btn9, c.btnPlus, c.btn1, c.btn6, c.btnSqrt)
                 Assert.Equal(4, Val(c.TextBox1.Text))
                 Keys(c.btnEquals)
                 Assert.Equal(13, Val(c.TextBox1.Text))
                 ' A digit after √ starts a new entry rather than appending to the 3.
                 Keys(c.btn9, c.btnSqrt, c.btn5)
                 Assert.Equal("5", c.TextBox1.Text)
                 Keys(c.plumin, c.btnSqrt)
                 Assert.StartsWith("Infinity", c.TextBox1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub MemoryKeys()
        OnUI(Sub()
                 Dim c As Calculator = OpenCalculator()
                 ' Memory traced: M+ adds 5, M− subtracts 8, leaving −3, which MR then shows. A
                 ' digit after MR starts a new entry, and MC followed by MR gives 0.
                 Keys(c.btn5, c.memAdd)
                 Assert.Equal("M+", c.MemStat.Text)
                 Keys(c.btnCE, c.btn8, c.MemMinus)
                 Assert.Equal("M-", c.MemStat.Text)
                 Keys(c.btnC, c.btn2, c.memre)
                 Assert.Equal(-3, Val(c.TextBox1.Text))
                 Keys(c.btn7)
                 Assert.Equal("7", c.TextBox1.Text)
                 Keys(c.memclear, c.memre)
                 Assert.Equal(0, Val(c.TextBox1.Text))
             End Sub)
    End Sub
End Class
