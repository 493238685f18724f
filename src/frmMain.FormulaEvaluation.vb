' Evaluates a text formula to a rounded number by rewriting the string step by step. Jisuan
' normalises the text, drops backslash-marked segments, turns k and d into brackets, and swaps
' names from FindTexts for the ItemCodes entry at the same index. It then wraps everything in one
' outer bracket pair and keeps reducing the innermost group to a number spliced back into the
' text. When the outer group holds a single number, that number is returned rounded to weishu
' digits. Any exception hands the partly rewritten string to EvaluateScript instead.
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Entry k pairs with ItemCodes(k); Jisuan walks this array by its own length, so names without
    ''' a matching ItemCodes entry fail inside the per-name Catch and are skipped.
    ''' </summary>
    Public FindTexts() As String
    Public ItemCodes() As String

#Region "计算单元"
    Public Function Jisuan(ByVal bds As String) As String
        Try
            ' A leading minus gets a 0 in front so it becomes a subtraction ("-5" becomes "0-5");
            ' any other start gets a '+'.
            If bds = "" Then Return ""
            bds = Replace(bds, My.SSta.wuTR("泾滤"), "")
            If Mid(bds, 1, 1) = "-" Then
                bds = "0" & bds
            Else
                bds = "+" & bds
            End If
            ' Full-width characters become half-width before the '+-' collapse, so full-width
            ' digits and signs are handled by the ASCII checks below, and '3+-2' ends as '3-2'.
            bds = StrConv(bds, VbStrConv.Narrow, 0)
            bds = Replace(bds, "+-", "-")

            Try
                bds = Replace(bds, "_", "-")
                bds = Replace(bds, "kkkkk0.", "-0.")
                GoTo A
' Removes everything from the last '(' before the first backslash through the backslash;
' '2+(note\5' becomes '2+5'. If no '(' precedes it, Mid throws and the empty Catch ends the
' removal.
B:
                Dim slashPos As Integer = InStr(bds, "\")
                Dim openPos As Integer = InStrRev(Strings.Left(bds, slashPos), "(")
                Dim segment As String = Mid(bds, openPos, slashPos - openPos + 1)
                bds = Replace(bds, segment, "")
A:
                If InStr(bds, "\") > 0 Then GoTo B

            Catch ex As Exception

            End Try


            ' Lower-casing lets the function markers and the k/d bracket letters below also match
            ' upper-case input.
            bds = LCase(bds)
            bds = Replace(bds, "π", Math.PI.ToString())


            Dim leftChars, rightChars, prevChar, nextChar, qb, hdd, zc As String
            Dim i, j, k, qd, zd, qdd As Integer
            Dim yx As Double


            qb = ""
            ' Every k or d left anywhere becomes a bracket, including inside names later matched
            ' against FindTexts.
            bds = Replace(bds, "k", "(")
            bds = Replace(bds, "d", ")")

            ' A name is swapped only if the character before it is in leftChars and the one after
            ' is in rightChars; the full-width space stands for the start or end of the text.
            leftChars = "　+-*/^()0123456789.eπxy√∑~"
            rightChars = "　+-*/^()"
            For k = 0 To FindTexts.Length - 1
                Try
                    ' i is the zero-based index of the first match, so it is also the one-based
                    ' position of the preceding character. In '+ab*2' with name 'ab', i = 1 and j
                    ' = 4, giving '+' and '*', so it is replaced. An absent name gives i = -1, and
                    ' Mid then throws into the Catch.
                    i = InStr(bds, FindTexts(k)) - 1
                    j = i + FindTexts(k).Length + 1
                    If i = 0 Then
                        prevChar = "　"
                    Else
                        prevChar = Mid(bds, i, 1)
                    End If
                    If j = bds.Length + 1 Then
                        nextChar = "　"
                    Else
                        nextChar = Mid(bds, j, 1)
                    End If
                    If InStr(leftChars, prevChar) > 0 AndAlso InStr(rightChars, nextChar) > 0 Then
                        ' Only the first occurrence's neighbours are checked, but Replace swaps
                        ' every occurrence.
                        bds = Replace(bds, FindTexts(k), ItemCodes(k))
                    End If
                Catch ex As Exception

                End Try
            Next


            ' The outer brackets give the reduction loop a final group starting at position 1.
            bds = "(" & bds & ")"


            Do While InStr(bds, ")") > 0
                ' The first ')' and the last '(' before it bound an innermost group, so qb never
                ' contains brackets.
                qd = InStr(bds, ")")
                zd = InStrRev(Strings.Left(bds, qd), "(")
                qb = Mid(bds, zd + 1, qd - zd - 1)
                qdd = Len(qb)


                Dim cfz(qdd) As String
                Dim cffh(-1) As String
                ' Splitting on + - * / yields operands and function terms such as 'sin30'; ^ and ~
                ' stay inside pieces.
                cfz = qb.Split(New Char() {"+", "-", "*", "/"})
                If IsNumeric(cfz(0)) And cfz.Length = 1 Then
                    ' zd = 1 means the outer wrapper now holds one number, which ends the
                    ' evaluation; otherwise every identical group is replaced by its number.
                    If zd = 1 Then Return Math.Round(CDbl(cfz(0)), weishu)
                    bds = Replace(bds, Mid(bds, zd, qd - zd + 1), cfz(0))
                Else
                    ' The first non-numeric piece with a known marker is replaced once and the
                    ' loop restarts, so each pass reduces one term. Plain sin, cos and tan take
                    ' degrees ('sin30' becomes Sin(30*3.14159/180)); e, ln, g, ぉ and r apply Exp,
                    ' Log, Log10, Ceiling and Round to Val of the rest.
                    For i = 0 To cfz.Length - 1
                        If IsNumeric(cfz(i)) = False Then
                            If InStr(cfz(i), "√") > 0 And InStr(cfz(i), "/") <= 0 Then
                                bds = Replace(bds, cfz(i), Math.Sqrt(Val(Replace(cfz(i), "√", ""))), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "/") > 0 Then
                                bds = Replace(bds, cfz(i), Val(Replace(cfz(i), "√", "")) * Val(Replace(cfz(i), "/", "")) * Val(Replace(cfz(i), "~", "")), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "sin+") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Asin(Val(Replace(cfz(i), "sin+", ""))) / 3.14159 * 180, 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "cos+") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Acos(Val(Replace(cfz(i), "cos+", ""))) / 3.14159 * 180, 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "tan+") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Atan(Val(Replace(cfz(i), "tan+", ""))) / 3.14159 * 180, 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "tan") > 0 And InStr(cfz(i), "tan+") <= 0 Then
                                bds = Replace(bds, cfz(i), Math.Tan(Val(Replace(cfz(i), "tan", "") * 3.14159 / 180)), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "e") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Exp(Val(Replace(cfz(i), "e", ""))), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "ln") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Log(Val(Replace(cfz(i), "ln", ""))), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "g") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Log10(Val(Replace(cfz(i), "g", ""))), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "sin") > 0 And InStr(cfz(i), "sin+") <= 0 Then
                                bds = Replace(bds, cfz(i), Math.Sin(Val(Replace(cfz(i), "sin", "") * 3.14159 / 180)), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "cos") > 0 And InStr(cfz(i), "cos+") <= 0 Then
                                bds = Replace(bds, cfz(i), Math.Cos(Val(Replace(cfz(i), "cos", "") * 3.14159 / 180)), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "√") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Sqrt(Val(Replace(cfz(i), "√", ""))), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "ぉ") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Ceiling(Val(Replace(cfz(i), "ぉ", ""))), 1, 1)
                                Continue Do
                            ElseIf InStr(cfz(i), "r") > 0 Then
                                bds = Replace(bds, cfz(i), Math.Round(Val(Replace(cfz(i), "r", ""))), 1, 1)
                                Continue Do
                            End If
                        End If
                    Next
                    ' Collects the group's *, /, ^ and ~ symbols in order of appearance.
                    Dim ddz As Integer = 0
                    For i = 1 To Len(qb)
                        If Mid(qb, i, 1) = "*" Or Mid(qb, i, 1) = "/" Or Mid(qb, i, 1) = "^" Or Mid(qb, i, 1) = "~" Then
                            ReDim Preserve cffh(ddz + 1)
                            cffh(ddz) = Mid(qb, i, 1)
                            ddz = ddz + 1
                        End If
                    Next

                    ' Left to right, each * or / is folded into the next operand and its slot
                    ' marked '+'; '2*3*4' leaves cfz as '+', '+', '24'.
                    For i = 0 To cffh.Length - 1
                        If cffh(i) = "*" Then
                            cfz(i + 1) = cfz(i) * cfz(i + 1)
                            cfz(i) = "+"
                            cffh(i) = "+"
                        ElseIf cffh(i) = "/" Then
                            cfz(i + 1) = cfz(i) / cfz(i + 1)
                            cfz(i) = "+"
                            cffh(i) = "+"
                        End If
                    Next

                    zc = Join(cfz, "+-*/")
                    zc = zc.Replace("+", "")
                    hdd = Join(cffh, ",")
                    hdd = hdd.Replace(",", "")
                    cfz = zc.Split(",")
                    cffh = hdd.Split(",")
                    ' '+' adds as Double and '-' subtracts, carrying the running value forward; yx
                    ' takes the value at each index and replaces the whole '(qb)' text.
                    For j = 0 To cffh.Length - 1
                        If cffh(j) = "+" Then
                            cfz(j + 1) = CDbl(cfz(j)) + CDbl(cfz(j + 1))
                        ElseIf cffh(j) = "-" Then
                            cfz(j + 1) = cfz(j) - cfz(j + 1)
                        End If
                        yx = cfz(j)
                    Next
                    bds = bds.Replace("(" & qb & ")", yx.ToString)
                End If
            Loop
            ' Reached once a splice leaves no ')'. Math.Round throws for a weishu outside 0 to 15,
            ' and so does CDec for an out-of-range value, so both also lead to EvaluateScript.
            bds = Math.Round(CDbl(bds), weishu)
            Return CDec(bds)
        Catch ex As Exception
            ' Any failure, including converting a non-numeric piece, passes the text as rewritten
            ' so far to EvaluateScript.
            Return EvaluateScript(bds)
        End Try

    End Function
#End Region

End Class
