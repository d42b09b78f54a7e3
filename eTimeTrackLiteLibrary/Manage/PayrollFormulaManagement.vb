Imports System.Globalization
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The payroll formulas (HRA, DA, PF ... worked out from the other components) and
    ''' their evaluation.</summary>
    Public Class PayrollFormulaManagement

        ''' <summary>
        ''' Reads every formula row sorted by name; on failure List keeps whatever the caller passed
        ''' in, and only ErrObj.Message is set.
        ''' </summary>
        Public Shared Sub GetPayrollFormulaList(ByRef List As DataView, ByRef ErrObj As ErrorObj)
            Try
                List = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM PayrollFormulas ORDER BY FormulaName"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddPayrollFormula(ByVal Formula As PayrollFormula, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("INSERT INTO PayrollFormulas (FormulaName, FormulaValue) VALUES (@p0, @p1)", Formula.FormulaName, Formula.FormulaValue)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdatePayrollFormula(ByVal Formula As PayrollFormula, ByRef ErrObj As ErrorObj)
            Try
                ' FormulaName is the key and is never changed here; only the value of the row with
                ' that name is rewritten, and a name with no row changes nothing.
                DatabaseConnection.ExecuteNonQuery("UPDATE PayrollFormulas SET FormulaValue=@p1 WHERE FormulaName=@p0", Formula.FormulaName, Formula.FormulaValue)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeletePayrollFormula(ByVal FormulaName As String, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM PayrollFormulas WHERE FormulaName=@p0", FormulaName)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Works out a formula as the formula builder writes it: numbers, the variables given
        ''' (B, H, D, C ...), + - * / ^, postfix % (per cent) and ! (factorial), Sin, Cos, Sqrt and the
        ''' brackets ( ) [ ] { }; side by side values multiply ("40%B"). The result is rounded to two
        ''' decimals; a formula that can't be worked out sets ErrObj.Message and gives 0.</summary>
        Public Shared Function EvaluateExpression(ByVal Expression As String, ByVal Variables As Hashtable, ByRef ErrObj As ErrorObj) As Double
            Try
                ' The constructor already splits the text into tokens, so an unknown name or
                ' character throws here and is reported like any other evaluation error.
                Dim Parser As New FormulaParser(Expression, Variables)
                Dim Value As Double = Parser.Evaluate()
                ' Division by zero and bad factorials throw inside the parser, but a result can
                ' still leave the range: "0^-1" gives Math.Pow(0, -1) = Infinity, which is turned
                ' into an error here.
                If Double.IsNaN(Value) OrElse Double.IsInfinity(Value) Then Throw New ArgumentException("The formula does not give a number.")
                ' Math.Round rounds an exact tie to the even digit by default, so 0.125 gives
                ' 0.12.
                Return Math.Round(Value, 2)
            Catch ex As Exception
                ErrObj.Message = "Invalid formula: " & ex.Message
                Return 0
            End Try
        End Function

        ''' <summary>A recursive-descent reader of one formula.</summary>
        Private Class FormulaParser
            Private ReadOnly Tokens As New List(Of String)
            Private ReadOnly Variables As Hashtable
            Private Position As Integer

            Public Sub New(ByVal Expression As String, ByVal Variables As Hashtable)
                ' A missing variable table becomes an empty one, so such a formula may use only
                ' numbers and functions.
                Me.Variables = If(Variables, New Hashtable)
                ' Only spaces are dropped; a tab or other white space falls through to the
                ' "unexpected" error.
                Dim Text As String = If(Expression, "").Replace(" ", "")
                Dim i As Integer = 0
                While i < Text.Length
                    Dim Ch As Char = Text(i)
                    If Char.IsDigit(Ch) OrElse Ch = "."c Then
                        Dim Start As Integer = i
                        ' Digits and dots are taken as one run, so "1.2.3" becomes a single token
                        ' that later fails in Primary's TryParse.
                        While i < Text.Length AndAlso (Char.IsDigit(Text(i)) OrElse Text(i) = "."c)
                            i += 1
                        End While
                        Tokens.Add(Text.Substring(Start, i - Start))
                    ElseIf Char.IsLetter(Ch) Then
                        Dim Found As String = Nothing
                        For Each Name As String In New String() {"Sqrt", "Sin", "Cos"}
                            ' Function names match in any case and are stored in lower case for
                            ' Primary's Select Case; once one matches, variables are not tried, so
                            ' text starting with Sin, Cos or Sqrt is read as that function.
                            If String.Compare(Text, i, Name, 0, Name.Length, True) = 0 Then Found = Name.ToLower()
                        Next
                        If Found Is Nothing Then
                            For Each Key As Object In Me.Variables.Keys
                                Dim Name As String = CStr(Key)
                                ' Variable names match case-sensitively and the longest key wins:
                                ' with keys "B" and "BA", "BA2" reads as BA then 2.
                                If Name <> "" AndAlso String.Compare(Text, i, Name, 0, Name.Length, False) = 0 AndAlso (Found Is Nothing OrElse Name.Length > Found.Length) Then Found = Name
                            Next
                        End If
                        If Found Is Nothing Then Throw New ArgumentException("unknown name '" & Ch & "'.")
                        Tokens.Add(Found)
                        ' Skipping the matched length lets names run together: with keys B and H,
                        ' "BH" gives the tokens B and H, which Product multiplies.
                        i += Found.Length
                    ElseIf "+-*/^%!()[]{}".IndexOf(Ch) >= 0 Then
                        Tokens.Add(Ch)
                        i += 1
                    Else
                        Throw New ArgumentException("unexpected '" & Ch & "'.")
                    End If
                End While
            End Sub

            Public Function Evaluate() As Double
                If Tokens.Count = 0 Then Throw New ArgumentException("the formula is empty.")
                Dim Value As Double = Sum()
                ' Sum stops at any token it cannot use, such as the ")" in "2)", so a token left
                ' over means the formula is malformed.
                If Position < Tokens.Count Then Throw New ArgumentException("unexpected '" & Tokens(Position) & "'.")
                Return Value
            End Function

            Private Function Peek() As String
                ' "" marks the end; no real token is empty, since every tokenizer branch adds at
                ' least one character.
                Return If(Position < Tokens.Count, Tokens(Position), "")
            End Function

            ''' <summary>
            ''' Lowest precedence, applied left to right: "10-2-3" is (10-2)-3 = 5.
            ''' </summary>
            Private Function Sum() As Double
                Dim Value As Double = Product()
                While Peek() = "+" OrElse Peek() = "-"
                    Position += 1
                    If Tokens(Position - 1) = "+" Then Value += Product() Else Value -= Product()
                End While
                Return Value
            End Function

            ''' <summary>
            ''' * and / are left to right, and a next token that is not an operator or closing
            ''' bracket starts a value that is multiplied in: with B = 1000, "40%B" is 0.4 * 1000 =
            ''' 400; with B = 3, "6/2B" is (6/2)*3 = 9.
            ''' </summary>
            Private Function Product() As Double
                Dim Value As Double = Signed()
                Do
                    Dim Op As String = Peek()
                    If Op = "*" Then
                        Position += 1
                        Value *= Signed()
                    ElseIf Op = "/" Then
                        Position += 1
                        Dim Divisor As Double = Signed()
                        If Divisor = 0 Then Throw New ArgumentException("division by zero.")
                        Value /= Divisor
                    ElseIf Op <> "" AndAlso "+-*/^%!)]}".IndexOf(Op(0)) < 0 Then
                        Value *= Signed()
                    Else
                        Return Value
                    End If
                Loop
            End Function

            ''' <summary>
            ''' Leading signs bind looser than ^, so "-2^2" is -4; the exponent is read by Signed
            ''' again, so ^ is right-associative and may be signed: "2^3^2" = 512, "2^-1" = 0.5.
            ''' </summary>
            Private Function Signed() As Double
                If Peek() = "-" Then
                    Position += 1
                    Return -Signed()
                ElseIf Peek() = "+" Then
                    Position += 1
                    Return Signed()
                End If
                Dim Value As Double = Postfix()
                If Peek() = "^" Then
                    Position += 1
                    Value = Math.Pow(Value, Signed())
                End If
                Return Value
            End Function

            Private Function Postfix() As Double
                Dim Value As Double = Primary()
                ' Postfix operators repeat left to right and bind tighter than ^: "50%%" is 0.005,
                ' "3!" is 6, and "2^3!" is 2^6 = 64.
                While Peek() = "%" OrElse Peek() = "!"
                    Position += 1
                    If Tokens(Position - 1) = "%" Then
                        Value /= 100
                    Else
                        ' Only whole numbers from 0 to 170 pass, since 171! exceeds the Double
                        ' range; 0! and 1! give 1 because the loop does not run.
                        If Value < 0 OrElse Value <> Math.Floor(Value) OrElse Value > 170 Then Throw New ArgumentException("factorial of " & Value & ".")
                        Dim Result As Double = 1
                        For n As Integer = 2 To CInt(Value)
                            Result *= n
                        Next
                        Value = Result
                    End If
                End While
                Return Value
            End Function

            Private Function Primary() As Double
                Dim Token As String = Peek()
                If Token = "" Then Throw New ArgumentException("the formula ends too soon.")
                Position += 1
                Select Case Token
                    Case "(", "[", "{"
                        Dim Value As Double = Sum()
                        Dim Closing As String = If(Token = "(", ")", If(Token = "[", "]", "}"))
                        If Peek() <> Closing Then Throw New ArgumentException("'" & Closing & "' expected.")
                        Position += 1
                        Return Value
                    Case "sqrt"
                        ' A function's argument is one postfix term, not a sum: "Sqrt4+5" is 2 + 5
                        ' = 7, while "Sqrt(4+5)" is 3. Sin and Cos take radians.
                        Dim Value As Double = Postfix()
                        If Value < 0 Then Throw New ArgumentException("square root of a negative number.")
                        Return Math.Sqrt(Value)
                    Case "sin"
                        Return Math.Sin(Postfix())
                    Case "cos"
                        Return Math.Cos(Postfix())
                End Select
                If Char.IsDigit(Token(0)) OrElse Token(0) = "."c Then
                    Dim Number As Double
                    ' Only a decimal point is allowed, read in the invariant culture, so "2.5"
                    ' parses the same under any regional setting.
                    If Not Double.TryParse(Token, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, Number) Then Throw New ArgumentException("bad number '" & Token & "'.")
                    Return Number
                End If
                If Variables.ContainsKey(Token) Then
                    Dim Value As Object = Variables(Token)
                    ' A key holding Nothing or blank text is an error; otherwise CDbl converts the
                    ' value, and a non-numeric value throws and ends as "Invalid formula".
                    If Value Is Nothing OrElse Trim(Value.ToString()) = "" Then Throw New ArgumentException("no value for " & Token & ".")
                    Return CDbl(Value)
                End If
                Throw New ArgumentException("unexpected '" & Token & "'.")
            End Function
        End Class

    End Class
End Namespace
