' Part of the stand-in for Microsoft SQL Server: rewrites the T-SQL forms that the program sends
' into MariaDB's dialect before they run ([names], dbo., ISNULL, getdate(), convert(datetime,x,style),
' True/False, DELETE without FROM, INSERT without a column list into a table with an identity column,
' a procedure named first in the batch with or without EXEC).
Imports System.Text.RegularExpressions

Module TSql
    ReadOnly Tokens As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|--[^\n]*|/\*.*?\*/|[\w@#$]+|\s+|.", RegexOptions.Singleline)
    ReadOnly Statements As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "INSERT", "UPDATE", "DELETE", "WITH", "SET", "CALL", "CREATE", "DROP", "ALTER", "SHOW", "USE", "TRUNCATE",
        "REPLACE", "BEGIN", "COMMIT", "ROLLBACK", "START", "DECLARE", "DESCRIBE", "EXPLAIN", "GRANT", "REVOKE", "DO", "IF",
        "WHILE", "LOCK", "UNLOCK", "LOAD", "VALUES", "TABLE", "RENAME", "ANALYZE", "OPTIMIZE", "SAVEPOINT", "RELEASE"}

    Function Eq(a As String, b As String) As Boolean
        Return String.Equals(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    Function Blank(w As String) As Boolean
        Return w.Trim() = "" OrElse w.StartsWith("--") OrElse w.StartsWith("/*")
    End Function

    Function NextSig(t As List(Of String), from As Integer) As Integer
        For j = from To t.Count - 1
            If Not Blank(t(j)) Then Return j
        Next
        Return -1
    End Function

    ' paramCount gives a procedure's parameter count, -1 when there is no such procedure; insertColumns the
    ' column list of a table without its identity column, Nothing when it has none.
    Function Rewrite(sql As String, paramCount As Func(Of String, Integer), insertColumns As Func(Of String, String)) As String
        Dim t = Tokens.Matches(sql).Select(Function(x) x.Value).ToList()
        For i = t.Count - 1 To 0 Step -1
            Dim w = t(i), nx = NextSig(t, i + 1)
            Dim paren = nx >= 0 AndAlso t(nx) = "("
            If (Eq(w, "dbo") OrElse Eq(w, "[dbo]")) AndAlso i + 1 < t.Count AndAlso t(i + 1) = "." Then
                t.RemoveRange(i, 2)
            ElseIf w.StartsWith("[") Then
                t(i) = "`" & w.Substring(1, w.Length - 2).Replace("`", "``") & "`"
            ElseIf w.StartsWith("'") Then
                t(i) = w.Replace("\", "\\") ' a backslash is plain text in T-SQL
            ElseIf Eq(w, "ISNULL") AndAlso paren Then
                t(i) = "IFNULL"
            ElseIf Eq(w, "GETDATE") AndAlso paren Then
                t(i) = "NOW"
            ElseIf Eq(w, "True") OrElse Eq(w, "False") Then
                t(i) = If(Eq(w, "True"), "1", "0")
            ElseIf Eq(w, "CONVERT") AndAlso paren Then
                ConvertDate(t, i, nx)
            End If
        Next
        Dim f = NextSig(t, 0)
        If f < 0 Then Return String.Concat(t)
        If Eq(t(f), "DELETE") Then
            Dim g = NextSig(t, f + 1)
            If g >= 0 AndAlso Not Eq(t(g), "FROM") Then t.Insert(g, "FROM ")
            Return String.Concat(t)
        End If
        If Eq(t(f), "INSERT") Then ' SQL Server leaves the identity column out of an INSERT without a column list
            Dim g = NextSig(t, f + 1)
            If g >= 0 AndAlso Eq(t(g), "INTO") Then g = NextSig(t, g + 1)
            Dim h = If(g >= 0, NextSig(t, g + 1), -1)
            Dim cols = If(h >= 0 AndAlso t(h) <> "(", insertColumns(t(g).Trim("`"c)), Nothing)
            If cols IsNot Nothing Then t.Insert(h, "(" & cols & ") ")
            Return String.Concat(t)
        End If
        Dim p = If(Eq(t(f), "EXEC") OrElse Eq(t(f), "EXECUTE"), NextSig(t, f + 1), f)
        If p < 0 OrElse Statements.Contains(t(p)) OrElse Not Regex.IsMatch(t(p), "^`?[\p{L}_#][\w#$]*`?$") Then Return String.Concat(t)
        ' A procedure: CALL name(args), padded with NULL up to its parameter count.
        Dim name = t(p).Trim("`"c), args As New List(Of String) From {""}, depth = 0
        For Each w In t.Skip(p + 1)
            If w.StartsWith("--") OrElse w.StartsWith("/*") Then Continue For
            If w = "(" Then depth += 1
            If w = ")" Then depth -= 1
            If w = "," AndAlso depth = 0 Then args.Add("") Else args(args.Count - 1) &= w
        Next
        args = args.Select(Function(a) a.Trim().TrimEnd(";"c).Trim()).ToList()
        If args.Count = 1 AndAlso args(0) = "" Then args.Clear()
        Dim n = paramCount(name)
        While args.Count < n : args.Add("NULL") : End While
        Return $"CALL `{name}`({String.Join(", ", args)})"
    End Function

    ' CONVERT(datetime, x[, 103|112]) at t(i), "(" at t(open): STR_TO_DATE by the style, else CAST.
    Sub ConvertDate(t As List(Of String), i As Integer, open As Integer)
        Dim args As New List(Of String) From {""}, depth = 0
        For j = open + 1 To t.Count - 1
            Dim w = t(j)
            If w = "(" Then depth += 1
            If w = ")" AndAlso depth = 0 Then
                If args.Count < 2 OrElse Not {"DATETIME", "DATE", "SMALLDATETIME", "DATETIME2"}.Contains(args(0).Trim().ToUpperInvariant()) Then Return
                Dim x = args(1).Trim(), style = If(args.Count > 2, args(2).Trim(), "")
                t.RemoveRange(i, j - i + 1)
                t.Insert(i, If(style = "112", $"STR_TO_DATE({x}, '%Y%m%d')",
                             If(style = "103", $"STR_TO_DATE({x}, IF(LOCATE('/', {x}) > 0, '%d/%m/%Y', '%Y%m%d'))", $"CAST({x} AS DATETIME)")))
                Return
            End If
            If w = ")" Then depth -= 1
            If w = "," AndAlso depth = 0 Then args.Add("") Else args(args.Count - 1) &= w
        Next
    End Sub
End Module
