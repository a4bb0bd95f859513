' Part of the Jet 4.0 stand-in (see OleDbConnection.vb): turns the Jet SQL dialect the program
' sends into SQLite's, outside quoted strings: Now(), DateSerial(y,m,d), #m/d/yyyy [h:n:s]# date
' literals and @@IDENTITY. Dates are kept as "yyyy-MM-dd HH:mm:ss" text, which SQLite compares
' in date order and Mono.Data.Sqlite reads back as DateTime from DATETIME columns; Yes/No values
' are Jet's -1/0.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Module JetSql

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Private ReadOnly Quoted As New Regex("'(?:[^']|'')*'")
        Private ReadOnly JetWords As New Regex("\bNow\s*\(\s*\)|\bDateSerial\s*\(\s*(-?\d+)\s*,\s*(-?\d+)\s*,\s*(-?\d+)\s*\)|#([^#']+)#|@@IDENTITY\b", RegexOptions.IgnoreCase)

        Friend Function Translate(sql As String) As String
            Dim result As New StringBuilder()
            Dim last As Integer = 0
            For Each m As Match In Quoted.Matches(sql)
                result.Append(Words(sql.Substring(last, m.Index - last))).Append(m.Value)
                last = m.Index + m.Length
            Next
            Return result.Append(Words(sql.Substring(last))).ToString()
        End Function

        Private Function Words(part As String) As String
            Return JetWords.Replace(part, AddressOf Word)
        End Function

        Private Function Word(m As Match) As String
            Dim w As String = m.Value.ToUpperInvariant()
            If w.StartsWith("NOW") Then Return "strftime('%Y-%m-%d %H:%M:%S','now','localtime')"
            If w.StartsWith("@@") Then Return "last_insert_rowid()"
            Dim d As DateTime
            If w.StartsWith("DATESERIAL") Then
                d = DateSerial(CInt(m.Groups(1).Value), CInt(m.Groups(2).Value), CInt(m.Groups(3).Value))
            Else
                ' Jet reads a date literal month first, whatever the locale.
                d = DateTime.Parse(m.Groups(4).Value, CultureInfo.InvariantCulture)
            End If
            Return "'" & d.ToString(DateFormat, CultureInfo.InvariantCulture) & "'"
        End Function

        ' The value bound for the n-th "?": Jet's -1/0 for Yes/No, dates as text. A parameter
        ' without a value is refused, as Jet does.
        Friend Function Bind(value As Object, n As Integer) As Object
            If value Is Nothing Then Throw New InvalidOperationException("Parameter ?_" & n & " has no default value.")
            If TypeOf value Is Boolean Then Return If(CBool(value), -1, 0)
            If TypeOf value Is DateTime Then Return CDate(value).ToString(DateFormat, CultureInfo.InvariantCulture)
            Return value
        End Function

    End Module

End Namespace
