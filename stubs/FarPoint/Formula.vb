' Stands in for FarPoint Spread for Windows Forms: a small formula engine for Cell.Formula (A1 references, + - * / &,
' comparisons, SUM/AVERAGE/MIN/MAX/COUNT/ROUND/IF/CONCATENATE/TODAY). Written from the project's callers only.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace FarPoint.Win.Spread
    Friend NotInheritable Class FormulaEngine
        Private ReadOnly _s As String
        Private _p As Integer
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _depth As Integer
        <ThreadStatic> Private Shared _level As Integer

        Private Sub New(s As String, sheet As SheetView)
            _s = s.TrimStart("="c) : _sheet = sheet
        End Sub

        ''' <summary>Throws when the formula can't be parsed.</summary>
        Public Shared Sub Check(formula As String)
            Dim e = New FormulaEngine(formula, Nothing)
            e.Expr()
            e.Ws()
            If e._p < e._s.Length Then Throw New ArgumentException("Invalid formula: " & formula)
        End Sub

        Public Shared Function Evaluate(sheet As SheetView, formula As String) As Object
            If _level > 50 Then Throw New InvalidOperationException("circular")
            _level += 1
            Try
                Dim e = New FormulaEngine(formula, sheet)
                Dim v = e.Expr()
                If TypeOf v Is List(Of Object) Then v = CType(v, List(Of Object)).FirstOrDefault()
                Return v
            Finally
                _level -= 1
            End Try
        End Function

        Private Sub Ws()
            While _p < _s.Length AndAlso Char.IsWhiteSpace(_s(_p)) : _p += 1 : End While
        End Sub

        Private Function Peek(t As String) As Boolean
            Ws()
            Return String.Compare(_s, _p, t, 0, t.Length, StringComparison.Ordinal) = 0
        End Function

        Private Function Eat(t As String) As Boolean
            If Peek(t) Then _p += t.Length : Return True
            Return False
        End Function

        Private Shared Function Num(v As Object) As Double
            If TypeOf v Is List(Of Object) Then v = CType(v, List(Of Object)).FirstOrDefault()
            If v Is Nothing Then Return 0
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Date Then Return CDate(v).ToOADate()
            Dim d As Double
            If Double.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
            Return 0
        End Function

        Private Shared Function Str(v As Object) As String
            If TypeOf v Is List(Of Object) Then v = CType(v, List(Of Object)).FirstOrDefault()
            Return If(v Is Nothing, "", Convert.ToString(v, CultureInfo.InvariantCulture))
        End Function

        Private Function Expr() As Object
            Dim a = Concat()
            For Each op In {"<=", ">=", "<>", "=", "<", ">"}
                If Eat(op) Then
                    Dim b = Concat()
                    Dim c As Integer
                    If IsNumeric(Str(a)) AndAlso IsNumeric(Str(b)) Then c = Num(a).CompareTo(Num(b)) Else c = String.Compare(Str(a), Str(b), StringComparison.OrdinalIgnoreCase)
                    Select Case op
                        Case "<=" : Return c <= 0
                        Case ">=" : Return c >= 0
                        Case "<>" : Return c <> 0
                        Case "=" : Return c = 0
                        Case "<" : Return c < 0
                        Case Else : Return c > 0
                    End Select
                End If
            Next
            Return a
        End Function

        Private Function Concat() As Object
            Dim a = Add()
            While Eat("&")
                a = Str(a) & Str(Add())
            End While
            Return a
        End Function

        Private Function Add() As Object
            Dim a = Mul()
            Do
                If Eat("+") Then
                    a = Num(a) + Num(Mul())
                ElseIf Eat("-") Then
                    a = Num(a) - Num(Mul())
                Else
                    Return a
                End If
            Loop
        End Function

        ''' <summary>
        ''' Only * and / are handled at this level, and there is no ^ power operator; FarPoint
        ''' Spread's formulas accept ^ as in Excel.
        ''' </summary>
        Private Function Mul() As Object
            Dim a = Unary()
            Do
                If Eat("*") Then
                    a = Num(a) * Num(Unary())
                ElseIf Eat("/") Then
                    Dim b = Num(Unary())
                    a = If(b = 0, CObj("#DIV/0!"), Num(a) / b)
                Else
                    Return a
                End If
            Loop
        End Function

        Private Function Unary() As Object
            If Eat("-") Then Return -Num(Unary())
            If Eat("+") Then Return Num(Unary())
            Return Atom()
        End Function

        Private Shared ReadOnly RefRx As New Regex("\G\$?([A-Za-z]{1,3})\$?(\d+)(?::\$?([A-Za-z]{1,3})\$?(\d+))?")
        Private Shared ReadOnly NumRx As New Regex("\G\d+(\.\d+)?")
        Private Shared ReadOnly NameRx As New Regex("\G[A-Za-z][A-Za-z0-9_.]*(?=\s*\()")

        Private Function Atom() As Object
            Ws()
            If _p >= _s.Length Then Throw New ArgumentException("Invalid formula")
            If Eat("(") Then
                Dim v = Expr()
                If Not Eat(")") Then Throw New ArgumentException("Missing )")
                Return v
            End If
            If _s(_p) = """"c Then
                Dim k = _s.IndexOf(""""c, _p + 1)
                If k < 0 Then Throw New ArgumentException("Unclosed string")
                Dim t = _s.Substring(_p + 1, k - _p - 1)
                _p = k + 1
                Return t
            End If
            Dim m = NameRx.Match(_s, _p)
            If m.Success Then
                _p += m.Length
                Eat("(")
                Dim args As New List(Of Object)
                If Not Eat(")") Then
                    Do
                        args.Add(Expr())
                    Loop While Eat(",")
                    If Not Eat(")") Then Throw New ArgumentException("Missing )")
                End If
                Return Fn(m.Value.ToUpperInvariant(), args)
            End If
            m = NumRx.Match(_s, _p)
            If m.Success Then
                _p += m.Length
                Return Double.Parse(m.Value, CultureInfo.InvariantCulture)
            End If
            ' Only A1-style references to cells of the same sheet are read, whatever the
            ' ReferenceStyle; FarPoint Spread also parses R1C1 references and references qualified
            ' by a sheet name.
            m = RefRx.Match(_s, _p)
            If m.Success Then
                _p += m.Length
                If _sheet Is Nothing Then Return Nothing
                Dim c1 = ColIndex(m.Groups(1).Value), r1 = CInt(m.Groups(2).Value) - 1
                If Not m.Groups(3).Success Then Return _sheet.GetValue(r1, c1)
                Dim c2 = ColIndex(m.Groups(3).Value), r2 = CInt(m.Groups(4).Value) - 1
                Dim l As New List(Of Object)
                For r = Math.Min(r1, r2) To Math.Max(r1, r2)
                    For c = Math.Min(c1, c2) To Math.Max(c1, c2)
                        l.Add(_sheet.GetValue(r, c))
                    Next
                Next
                Return l
            End If
            If Eat("TRUE") Then Return True
            If Eat("FALSE") Then Return False
            Throw New ArgumentException("Invalid formula near " & _s.Substring(_p))
        End Function

        Private Shared Function ColIndex(s As String) As Integer
            Dim n = 0
            For Each ch In s.ToUpperInvariant() : n = n * 26 + (AscW(ch) - 64) : Next
            Return n - 1
        End Function

        Private Function Fn(name As String, args As List(Of Object)) As Object
            If _sheet Is Nothing Then Return Nothing
            Dim flat As New List(Of Object)
            For Each a In args
                If TypeOf a Is List(Of Object) Then flat.AddRange(CType(a, List(Of Object))) Else flat.Add(a)
            Next
            Dim nums = flat.Where(Function(x) x IsNot Nothing AndAlso IsNumeric(x)).Select(Function(x) Num(x)).ToList()
            ' Only these functions are known here, and any other name throws; FarPoint Spread's
            ' formula engine supplies a far larger library of functions, such as VLOOKUP and
            ' SUMIF.
            Select Case name
                Case "SUM" : Return nums.Sum()
                Case "AVERAGE" : Return If(nums.Count = 0, 0, nums.Average())
                Case "MIN" : Return If(nums.Count = 0, 0, nums.Min())
                Case "MAX" : Return If(nums.Count = 0, 0, nums.Max())
                Case "COUNT" : Return CDbl(nums.Count)
                Case "ROUND" : Return Math.Round(Num(args(0)), CInt(If(args.Count > 1, Num(args(1)), 0)), MidpointRounding.AwayFromZero)
                Case "IF" : Return If(Num(args(0)) <> 0 OrElse Str(args(0)).ToUpperInvariant() = "TRUE", args(1), If(args.Count > 2, args(2), False))
                Case "CONCATENATE" : Return String.Concat(flat.Select(Function(x) Str(x)))
                Case "TODAY" : Return Date.Today
                Case "NOW" : Return Date.Now
                Case "ABS" : Return Math.Abs(Num(args(0)))
                Case "INT" : Return Math.Floor(Num(args(0)))
                Case Else : Throw New ArgumentException("Unknown function " & name)
            End Select
        End Function
    End Class
End Namespace
