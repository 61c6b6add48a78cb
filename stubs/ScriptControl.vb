' Stand-in for the Windows COM script control (MSScriptControl.ScriptControl), which this machine
' can't have. drawpoint makes it with CreateObject through its ProgId and calls Eval on each sample:
' Eval evaluates a numeric VBScript expression by VBScript's rules, and raises an exception where
' VBScript raises a script error.
<System.Runtime.InteropServices.ProgId("MSScriptControl.ScriptControl")> _
Public Class ScriptControl
    ''' <summary>
    ''' Language and UseSafeSubset are only stored and never read here, while the real control needs
    ''' Language set before Eval and uses it to choose the script engine.
    ''' </summary>
    Public Property UseSafeSubset As Boolean
    Public Property Language As String

    Private text As String
    Private pos As Integer

    Public Function Eval(ByVal expression As String) As Object
        text = expression
        pos = 0
        ' Only numeric arithmetic and the listed functions are parsed, and the result is always a
        ' Double; the real control also takes strings, comparisons and variables, and returns a
        ' Variant whose type follows the result.
        Dim value As Double = AddSub()
        If Not AtEnd() Then Throw Fail("Syntax error")
        Return value
    End Function

    ' + and -, the loosest operators.
    Private Function AddSub() As Double
        Dim value As Double = Modulo()
        Do
            If Take("+") Then
                value += Modulo()
            ElseIf Take("-") Then
                value -= Modulo()
            Else
                Return value
            End If
        Loop
    End Function

    ' Mod and \ round both sides to whole numbers (CLng rounds half to even, as VBScript does);
    ' a zero divisor throws DivideByZeroException.
    Private Function Modulo() As Double
        Dim value As Double = IntDiv()
        Do While TakeWord("mod")
            value = CLng(value) Mod CLng(IntDiv())
        Loop
        Return value
    End Function

    Private Function IntDiv() As Double
        Dim value As Double = MulDiv()
        Do While Take("\")
            value = CLng(value) \ CLng(MulDiv())
        Loop
        Return value
    End Function

    Private Function MulDiv() As Double
        Dim value As Double = Unary()
        Do
            If Take("*") Then
                value *= Unary()
            ElseIf Take("/") Then
                Dim divisor As Double = Unary()
                ' Division by zero throws a .NET DivideByZeroException here, where the real
                ' control raises a VBScript script error.
                If divisor = 0 Then Throw New DivideByZeroException()
                value /= divisor
            Else
                Return value
            End If
        Loop
    End Function

    ' A sign binds looser than ^ (-2^2 is -4) but may follow any operator: 2*-3, 2^-1.
    Private Function Unary(Optional ByVal exponent As Boolean = False) As Double
        If Take("-") Then Return -Unary(exponent)
        If Take("+") Then Return Unary(exponent)
        If exponent Then Return Primary()
        Return Power()
    End Function

    ' ^ groups from the left, as in VBScript: 2^3^2 is 64.
    Private Function Power() As Double
        Dim value As Double = Primary()
        Do While Take("^")
            Dim exponent As Double = Unary(True)
            If value < 0 AndAlso exponent <> Math.Floor(exponent) Then Throw Fail("Invalid procedure call or argument")
            value = Math.Pow(value, exponent)
        Loop
        Return value
    End Function

    ' A number, a parenthesised expression or a function call.
    Private Function Primary() As Double
        If Take("(") Then
            Dim inner As Double = AddSub()
            If Not Take(")") Then Throw Fail("Expected ')'")
            Return inner
        End If
        Dim start As Integer = pos
        If pos < text.Length AndAlso (Char.IsDigit(text(pos)) OrElse text(pos) = "."c) Then
            Digits()
            If pos < text.Length AndAlso text(pos) = "."c Then pos += 1 : Digits()
            If pos < text.Length AndAlso Char.ToUpperInvariant(text(pos)) = "E"c Then
                pos += 1
                If pos < text.Length AndAlso (text(pos) = "+"c OrElse text(pos) = "-"c) Then pos += 1
                Digits()
            End If
            Return Double.Parse(text.Substring(start, pos - start), Globalization.CultureInfo.InvariantCulture)
        End If
        Do While pos < text.Length AndAlso Char.IsLetter(text(pos))
            pos += 1
        Loop
        Dim name As String = text.Substring(start, pos - start).ToLowerInvariant()
        ' A bare name fails here, while real VBScript gives an undeclared variable the value
        ' Empty.
        If Not Take("(") Then Throw Fail("Syntax error: '" & name & "'")
        Dim arg As Double = AddSub()
        Dim places As Double = 0
        If name = "round" AndAlso Take(",") Then places = AddSub()
        If Not Take(")") Then Throw Fail("Expected ')'")
        Select Case name
            Case "abs" : Return Math.Abs(arg)
            Case "atn" : Return Math.Atan(arg)
            Case "cos" : Return Math.Cos(arg)
            Case "exp" : Return Math.Exp(arg)
            Case "fix" : Return Math.Truncate(arg)
            Case "int" : Return Math.Floor(arg)
            Case "log"
                If arg <= 0 Then Throw Fail("Invalid procedure call or argument: 'Log'")
                Return Math.Log(arg)
            Case "round" : Return Math.Round(arg, CInt(places))
            Case "sgn" : Return Math.Sign(arg)
            Case "sin" : Return Math.Sin(arg)
            Case "sqr"
                If arg < 0 Then Throw Fail("Invalid procedure call or argument: 'Sqr'")
                Return Math.Sqrt(arg)
            Case "tan" : Return Math.Tan(arg)
        End Select
        Throw Fail("Type mismatch: '" & name & "'")
    End Function

    Private Sub Digits()
        Do While pos < text.Length AndAlso Char.IsDigit(text(pos))
            pos += 1
        Loop
    End Sub

    Private Function AtEnd() As Boolean
        Do While pos < text.Length AndAlso Char.IsWhiteSpace(text(pos))
            pos += 1
        Loop
        Return pos = text.Length
    End Function

    Private Function Take(ByVal symbol As String) As Boolean
        If AtEnd() OrElse String.Compare(text, pos, symbol, 0, symbol.Length, True) <> 0 Then Return False
        pos += symbol.Length
        Return True
    End Function

    ' A keyword operator such as Mod, not the start of a longer name.
    Private Function TakeWord(ByVal word As String) As Boolean
        Dim after As Integer = pos
        If Not Take(word) Then Return False
        If pos < text.Length AndAlso Char.IsLetterOrDigit(text(pos)) Then
            pos = after
            Return False
        End If
        Return True
    End Function

    Private Function Fail(ByVal message As String) As Exception
        Return New System.Runtime.InteropServices.COMException(message)
    End Function
End Class
