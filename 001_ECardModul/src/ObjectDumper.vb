Imports System.Collections
Imports System.Reflection
Imports System.Text

''' <summary>
''' Writes an object's public properties and fields as indented text for the log file, nested
''' down to depth levels. Lists are shortened after MaxItems entries and byte arrays (a
''' prescription's PDF) are given by their length only.
''' </summary>
Public Class ObjectDumper

    ''' <summary>
    ''' Cap on the entries written per collection: a 25-item list prints 20 items and then a single
    ''' "..." line, while a list of exactly 20 prints all of them with no "...".
    ''' </summary>
    Private Const MaxItems As Integer = 20

    ''' <summary>
    ''' Starts the recursion at level 0 with an empty seen list, so depth 0 prints any non-leaf root
    ''' as just {TypeName}; the returned text has no trailing line break.
    ''' </summary>
    Public Shared Function Dump(obj As Object, depth As Integer, indentSize As Integer, indentChar As Char) As String
        Dim sb As New StringBuilder()
        DumpValue(sb, obj, depth, 0, indentSize, indentChar, New List(Of Object)())
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Level counts nesting below the root, and seen holds only the objects currently being
    ''' expanded on this path (the ancestors), not every object visited so far.
    ''' </summary>
    Private Shared Sub DumpValue(sb As StringBuilder, obj As Object, depth As Integer, level As Integer, indentSize As Integer, indentChar As Char, seen As List(Of Object))
        If obj Is Nothing Then
            sb.Append("null")
            Return
        End If
        Dim t As Type = obj.GetType()
        ' Leaf values are written through ToString without quotes, and they are tested before the
        ' depth limit, so a leaf still prints in full at the deepest level.
        If t.IsPrimitive OrElse t.IsEnum OrElse TypeOf obj Is String OrElse TypeOf obj Is Decimal OrElse TypeOf obj Is DateTime OrElse TypeOf obj Is Type Then
            sb.Append(obj.ToString())
            Return
        End If
        ' Byte arrays are tested before IEnumerable so they are never listed byte by byte; 3000
        ' bytes print as byte[3000].
        If TypeOf obj Is Byte() Then
            sb.Append("byte[" & CType(obj, Byte()).Length & "]")
            Return
        End If
        ' Reference equality against the ancestors cuts cycles: an object reachable from itself
        ' prints as {TypeName} instead of recursing without end.
        If level >= depth OrElse seen.Exists(Function(o) Object.ReferenceEquals(o, obj)) Then
            sb.Append("{" & t.Name & "}")
            Return
        End If
        ' Because the object is removed again at the end, one object shared by two sibling
        ' branches is expanded in both, and only a true cycle is cut.
        seen.Add(obj)
        ' Children are indented one step deeper than the current level: indentSize 2 at level 0
        ' gives 2 characters, and at level 1 gives 4.
        Dim indent As New String(indentChar, indentSize * (level + 1))
        If TypeOf obj Is IEnumerable Then
            sb.Append(t.Name & " [")
            Dim n As Integer = 0
            For Each item As Object In CType(obj, IEnumerable)
                ' The check runs when the 21st item is read, which is why an exact 20 produces no
                ' "...".
                If n = MaxItems Then
                    sb.Append(vbCrLf & indent & "...")
                    Exit For
                End If
                sb.Append(vbCrLf & indent)
                DumpValue(sb, item, depth, level + 1, indentSize, indentChar, seen)
                n += 1
            Next
            sb.Append("]")
        Else
            sb.Append("{" & t.Name & "}")
            ' Only public instance fields and properties are printed, in the order GetMembers
            ' returns; methods, events and nested types reach Continue For.
            For Each m As MemberInfo In t.GetMembers(BindingFlags.Public Or BindingFlags.Instance)
                Dim value As Object
                Try
                    If TypeOf m Is FieldInfo Then
                        value = CType(m, FieldInfo).GetValue(obj)
                    ElseIf TypeOf m Is PropertyInfo AndAlso CType(m, PropertyInfo).CanRead AndAlso CType(m, PropertyInfo).GetIndexParameters().Length = 0 Then
                        value = CType(m, PropertyInfo).GetValue(obj, Nothing)
                    Else
                        Continue For
                    End If
                Catch ex As Exception
                    ' Reflection wraps a getter's exception in TargetInvocationException, so that
                    ' is usually the name shown; the text is then printed as a plain string.
                    value = "<" & ex.GetType().Name & ">"
                End Try
                sb.Append(vbCrLf & indent & m.Name & ": ")
                DumpValue(sb, value, depth, level + 1, indentSize, indentChar, seen)
            Next
        End If
        seen.Remove(obj)
    End Sub

End Class
