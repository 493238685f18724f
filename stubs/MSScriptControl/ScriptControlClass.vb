' A small managed replacement for the Windows script control (MSScriptControl.ScriptControlClass),
' written for ribbonpad. It runs the VBScript that ribbonpad hands it: functions such as
' "function f() f = <expression> end function", added with AddCode and called with Run. An
' expression holds numbers, variables (Empty until assigned), parentheses, the arithmetic operators
' with VBScript's precedence (^ first, then unary - and +, * and /, \, Mod, + and -) and the
' VBScript math functions Abs, Atn, CDbl, Cos, Exp, Fix, Int, Log, Round, Sgn, Sin, Sqr and Tan.
' Errors are raised as the script control raises them: syntax errors from AddCode; division by
' zero, overflow, an invalid argument or an unknown function from Run.
Imports System.Globalization
Imports System.Runtime.InteropServices

Namespace MSScriptControl

    Public Class ScriptControlClass

        ' A compiled expression, evaluated against the running function's variables.
        Private Delegate Function Expr(ByVal variables As Dictionary(Of String, Object)) As Object

        Private Class ScriptFunction
            Public Name As String
            ' Each statement assigns an expression to a variable; the function's own name holds its value.
            Public ReadOnly Targets As New List(Of String)
            Public ReadOnly Values As New List(Of Expr)
        End Class

        Private _language As String = ""
        Private ReadOnly _functions As New Dictionary(Of String, ScriptFunction)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The script language; only VBScript is available.</summary>
        Public Property Language As String
            Get
                Return _language
            End Get
            Set(value As String)
                If Not String.Equals(value, "VBScript", StringComparison.OrdinalIgnoreCase) Then
                    Throw New COMException("The script language '" & value & "' is not available.")
                End If
                _language = value
            End Set
        End Property

        ''' <summary>Compiles the functions in Code and keeps them for Run.</summary>
        Public Sub AddCode(ByVal Code As String)
            If _language = "" Then Throw New COMException("The script language is not set.")
            For Each fn As ScriptFunction In New Parser(Code).ParseFunctions()
                _functions(fn.Name) = fn
            Next
        End Sub

        ''' <summary>Calls the function named ProcedureName and returns its value.</summary>
        Public Function Run(ByVal ProcedureName As String, ByVal ParamArray Parameters() As Object) As Object
            Dim fn As ScriptFunction = Nothing
            If Not _functions.TryGetValue(ProcedureName, fn) Then
                Throw New COMException("Procedure '" & ProcedureName & "' not found.", &H80020006)
            End If
            If Parameters IsNot Nothing AndAlso Parameters.Length > 0 Then Throw VbsError(450, "Wrong number of arguments")
            Dim variables As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To fn.Targets.Count - 1
                variables(fn.Targets(i)) = fn.Values(i)(variables)
            Next
            Dim result As Object = Nothing
            variables.TryGetValue(fn.Name, result)
            Return result
        End Function

        Private Shared Function VbsError(ByVal number As Integer, ByVal message As String) As COMException
            Return New COMException(message, &H800A0000 Or number)
        End Function

        Private Enum TokenKind
            Number
            Word
            Symbol
            Separator
            EndOfCode
        End Enum

        Private Structure Token
            Public Kind As TokenKind
            Public Text As String
        End Structure

        ''' <summary>Reads VBScript function declarations and compiles their statements.</summary>
        Private Class Parser

            ' Binary operators from the loosest to the tightest; each level is evaluated from left to
            ' right, and the unary - and + bind tighter than all of them but ^, so -2^2 is -4.
            Private Shared ReadOnly Levels()() As String = {
                New String() {"+", "-"}, New String() {"mod"}, New String() {"\"}, New String() {"*", "/"}, New String() {"^"}}

            Private ReadOnly _tokens As New List(Of Token)
            Private _pos As Integer

            Public Sub New(ByVal code As String)
                Dim i As Integer = 0
                Do While i < code.Length
                    Dim c As Char = code(i)
                    Dim start As Integer = i
                    If c = " "c OrElse c = ControlChars.Tab Then
                        i += 1
                        Continue Do
                    ElseIf c = ControlChars.Cr OrElse c = ControlChars.Lf OrElse c = ":"c Then
                        i += 1
                        Add(TokenKind.Separator, c)
                    ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < code.Length AndAlso Char.IsDigit(code(i + 1))) Then
                        ' digits [. digits] [e [+|-] digits]
                        i = SkipDigits(code, i)
                        If i < code.Length AndAlso code(i) = "."c Then i = SkipDigits(code, i + 1)
                        If i < code.Length AndAlso Char.ToLowerInvariant(code(i)) = "e"c Then
                            i += 1
                            If i < code.Length AndAlso (code(i) = "+"c OrElse code(i) = "-"c) Then i += 1
                            If i = SkipDigits(code, i) Then Throw VbsError(1002, "Syntax error")
                            i = SkipDigits(code, i)
                        End If
                        Add(TokenKind.Number, code.Substring(start, i - start))
                    ElseIf Char.IsLetter(c) Then
                        Do While i < code.Length AndAlso (Char.IsLetterOrDigit(code(i)) OrElse code(i) = "_"c)
                            i += 1
                        Loop
                        Add(TokenKind.Word, code.Substring(start, i - start))
                    ElseIf "+-*/\^(),=".IndexOf(c) >= 0 Then
                        i += 1
                        Add(TokenKind.Symbol, c)
                    Else
                        Throw VbsError(1032, "Invalid character")
                    End If
                Loop
                Add(TokenKind.EndOfCode, "")
            End Sub

            Private Shared Function SkipDigits(ByVal code As String, ByVal i As Integer) As Integer
                Do While i < code.Length AndAlso Char.IsDigit(code(i))
                    i += 1
                Loop
                Return i
            End Function

            Private Sub Add(ByVal kind As TokenKind, ByVal text As String)
                _tokens.Add(New Token With {.Kind = kind, .Text = text})
            End Sub

            Private ReadOnly Property Current As Token
                Get
                    Return _tokens(_pos)
                End Get
            End Property

            Private Function IsWord(ByVal word As String) As Boolean
                Return Current.Kind = TokenKind.Word AndAlso String.Equals(Current.Text, word, StringComparison.OrdinalIgnoreCase)
            End Function

            Private Function IsSymbol(ByVal symbol As String) As Boolean
                Return Current.Kind = TokenKind.Symbol AndAlso Current.Text = symbol
            End Function

            Private Sub Expect(ByVal ok As Boolean)
                If Not ok Then Throw VbsError(1002, "Syntax error")
                _pos += 1
            End Sub

            Private Sub ExpectEndOfStatement()
                If Current.Kind <> TokenKind.Separator AndAlso Current.Kind <> TokenKind.EndOfCode AndAlso Not IsWord("end") Then
                    Throw VbsError(1025, "Expected end of statement")
                End If
                SkipSeparators()
            End Sub

            Private Sub SkipSeparators()
                Do While Current.Kind = TokenKind.Separator
                    _pos += 1
                Loop
            End Sub

            Private Function ReadName() As String
                Dim name As String = Current.Text
                Expect(Current.Kind = TokenKind.Word AndAlso Not {"function", "end", "mod"}.Contains(name.ToLowerInvariant()))
                Return name
            End Function

            ' {Function name [()] {name = expression} End Function}
            Public Function ParseFunctions() As List(Of ScriptFunction)
                Dim result As New List(Of ScriptFunction)
                SkipSeparators()
                Do While Current.Kind <> TokenKind.EndOfCode
                    Expect(IsWord("function"))
                    Dim fn As New ScriptFunction With {.Name = ReadName()}
                    ' After "()" the body may follow on the same line.
                    If IsSymbol("(") Then
                        _pos += 1
                        Expect(IsSymbol(")"))
                        SkipSeparators()
                    Else
                        ExpectEndOfStatement()
                    End If
                    Do Until IsWord("end")
                        fn.Targets.Add(ReadName())
                        Expect(IsSymbol("="))
                        fn.Values.Add(ParseExpression())
                        ExpectEndOfStatement()
                    Loop
                    _pos += 1
                    Expect(IsWord("function"))
                    ExpectEndOfStatement()
                    result.Add(fn)
                Loop
                Return result
            End Function

            Private Function ParseExpression(Optional ByVal level As Integer = 0) As Expr
                If level = Levels.Length Then Return ParseSign()
                Dim left As Expr = ParseExpression(level + 1)
                Do While (Current.Kind = TokenKind.Symbol OrElse Current.Kind = TokenKind.Word) AndAlso
                    Array.IndexOf(Levels(level), Current.Text.ToLowerInvariant()) >= 0
                    Dim op As String = Current.Text.ToLowerInvariant()
                    _pos += 1
                    Dim l As Expr = left, r As Expr = ParseExpression(level + 1)
                    left = Function(v) Apply(op, l(v), r(v))
                Loop
                Return left
            End Function

            ' - power | + power | number | ( expression ) | name [( [expression {, expression}] )],
            ' where power is the ^ level.
            Private Function ParseSign() As Expr
                If IsSymbol("-") OrElse IsSymbol("+") Then
                    Dim negate As Boolean = IsSymbol("-")
                    _pos += 1
                    Dim operand As Expr = ParseExpression(Levels.Length - 1)
                    If negate Then Return Function(v) -Num(operand(v))
                    Return operand
                End If
                If Current.Kind = TokenKind.Number Then
                    Dim value As Double = Double.Parse(Current.Text, NumberStyles.Float, CultureInfo.InvariantCulture)
                    If Double.IsInfinity(value) Then Throw VbsError(1002, "Syntax error")
                    _pos += 1
                    Return Function(v) value
                End If
                If IsSymbol("(") Then
                    _pos += 1
                    Dim inner As Expr = ParseExpression()
                    Expect(IsSymbol(")"))
                    Return inner
                End If
                Dim name As String = ReadName()
                Dim args As New List(Of Expr)
                If Not IsSymbol("(") Then
                    ' A bare name reads a variable, or calls a function with no arguments.
                    If Not IsFunction(name) Then
                        Return Function(v)
                                   Dim value As Object = Nothing
                                   v.TryGetValue(name, value)
                                   Return value
                               End Function
                    End If
                Else
                    _pos += 1
                    If Not IsSymbol(")") Then
                        args.Add(ParseExpression())
                        Do While IsSymbol(",")
                            _pos += 1
                            args.Add(ParseExpression())
                        Loop
                    End If
                    Expect(IsSymbol(")"))
                End If
                Return Function(v) CallFunction(name, args.ConvertAll(Function(a) a(v)))
            End Function

        End Class

        ' Empty counts as 0 in arithmetic.
        Private Shared Function Num(ByVal value As Object) As Double
            If value Is Nothing Then Return 0
            Return CDbl(value)
        End Function

        Private Shared Function Checked(ByVal value As Double) As Double
            If Double.IsNaN(value) Then Throw VbsError(5, "Invalid procedure call or argument")
            If Double.IsInfinity(value) Then Throw VbsError(6, "Overflow")
            Return value
        End Function

        ' Rounds half to even to a whole number in the Long range, as \ and Mod do with their operands.
        Private Shared Function WholeNumber(ByVal value As Object) As Long
            Dim rounded As Double = Math.Round(Num(value), MidpointRounding.ToEven)
            If rounded < Integer.MinValue OrElse rounded > Integer.MaxValue Then Throw VbsError(6, "Overflow")
            Return CLng(rounded)
        End Function

        Private Shared Function Apply(ByVal op As String, ByVal left As Object, ByVal right As Object) As Object
            Select Case op
                Case "+" : Return Checked(Num(left) + Num(right))
                Case "-" : Return Checked(Num(left) - Num(right))
                Case "*" : Return Checked(Num(left) * Num(right))
                Case "^" : Return Checked(Math.Pow(Num(left), Num(right)))
                Case "/"
                    If Num(right) = 0 Then Throw VbsError(11, "Division by zero")
                    Return Checked(Num(left) / Num(right))
            End Select
            Dim dividend As Long = WholeNumber(left), divisor As Long = WholeNumber(right)
            If divisor = 0 Then Throw VbsError(11, "Division by zero")
            If op = "mod" Then Return CDbl(dividend Mod divisor)
            Return Checked(CDbl(dividend \ divisor))
        End Function

        Private Shared Function IsFunction(ByVal name As String) As Boolean
            Return {"abs", "atn", "cdbl", "cos", "exp", "fix", "int", "log", "round", "sgn", "sin", "sqr", "tan"}.Contains(name.ToLowerInvariant())
        End Function

        Private Shared Function CallFunction(ByVal name As String, ByVal args As List(Of Object)) As Object
            If Not IsFunction(name) Then Throw VbsError(13, "Type mismatch: '" & name & "'")
            Dim lowerName As String = name.ToLowerInvariant()
            If args.Count <> 1 AndAlso Not (lowerName = "round" AndAlso args.Count = 2) Then
                Throw VbsError(450, "Wrong number of arguments or invalid property assignment: '" & name & "'")
            End If
            Dim x As Double = Num(args(0))
            Select Case lowerName
                Case "abs" : Return Math.Abs(x)
                Case "atn" : Return Math.Atan(x)
                Case "cdbl" : Return x
                Case "cos" : Return Math.Cos(x)
                Case "exp" : Return Checked(Math.Exp(x))
                Case "fix" : Return Math.Truncate(x)
                Case "int" : Return Math.Floor(x)
                Case "sgn" : Return CDbl(Math.Sign(x))
                Case "sin" : Return Math.Sin(x)
                Case "tan" : Return Checked(Math.Tan(x))
                Case "log"
                    If x <= 0 Then Throw VbsError(5, "Invalid procedure call or argument")
                    Return Math.Log(x)
                Case "sqr"
                    If x < 0 Then Throw VbsError(5, "Invalid procedure call or argument")
                    Return Math.Sqrt(x)
            End Select
            ' Round(x [, digits]) rounds half to even.
            Dim digits As Long = If(args.Count = 2, WholeNumber(args(1)), 0)
            If digits < 0 Then Throw VbsError(5, "Invalid procedure call or argument")
            Return Math.Round(x, CInt(Math.Min(digits, 15)), MidpointRounding.ToEven)
        End Function

    End Class

End Namespace
