' Wraps text to a column width and collects trimmed string items into comma-separated segments of
' a shared builder. BuildParagraphs splits its input at blank lines, and TakeListLines merges each
' paragraph's lines behind the first line's indent, then passes the result to SkipLines for
' wrapping. ChunkLines wraps each line on its own and drops indentation. FlushBuffer drains
' JsonBuilderState.Items into one segment, and AppendSegment puts a comma only between segments,
' so IsFirst must be True when a builder is new.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports ClosedXML.Excel
Imports App.Strings

Namespace veldevel
Partial Public Class FrmChalan

    ''' <summary>
    ''' State is a structure, so it is passed ByRef; without ByRef, clearing IsFirst would change
    ''' only a copy and no commas would ever be written.
    ''' </summary>
    Private Shared Sub AppendSegment(s As String, ByRef state As JsonBuilderState)
        If Not state.IsFirst Then state.Builder.Append(","c)
        state.IsFirst = False
        state.Builder.Append(s)
    End Sub

    Private Shared Sub FlushBuffer(ByRef s As JsonBuilderState)
        If s.Items.Count = 0 Then
            Return
        End If

        ' Each item is trimmed and blank items are dropped. If every item is blank, joined is
        ' empty and nothing is appended, but Items is still cleared.
        Dim joined As String = String.Join(StringTable.imn(), (
            From a In s.Items
            Select t = a.Trim()
            Where t.Length > 0
                                        ))
        s.Items.Clear()
        If joined.Length = 0 Then Return
        ' The optional Transform runs once, on the joined text, before it is wrapped between the
        ' StringTable prefix and a closing brace.
        Dim text As String = If(s.Transform IsNot Nothing, s.Transform(joined), joined)
        Dim sb As New System.Text.StringBuilder()
        sb.Append(StringTable.ism())
        AppendJsonString(sb, text)
        sb.Append("}"c)
        AppendSegment(sb.ToString(), s)
    End Sub

    ''' <summary>
    ''' This is a mutable value type, so every method that updates it must receive it ByRef.
    ''' </summary>
    <StructLayout(LayoutKind.Auto)>
    Private Structure JsonBuilderState
        Public IsFirst As Boolean
        Public Builder As System.Text.StringBuilder
        Public Items As List(Of String)
        Public Transform As Func(Of String, String)
    End Structure

    Private Shared Iterator Function TakeListLines(lines As List(Of String), width As Integer) As IEnumerable(Of String)
        If lines.Count = 0 Then
            Return
        End If

        Dim first As String = If(lines(0), String.Empty)
        Dim body As String = first.TrimStart()
        ' The indent is the first line's leading whitespace; for "  ab", body is "ab" and indent
        ' is two spaces.
        Dim indent As String = first.Substring(0, first.Length - body.Length)

        Dim sb As String = body

        For i = 1 To lines.Count - 1
            Dim part As String = If(lines(i), String.Empty).Trim()
            If part.Length > 0 Then
                ' Later lines lose their own indentation and are skipped when empty, so only the
                ' first line's indent survives.
                sb = If(sb.Length > 0, String.Concat(sb, StringTable.imn(), part), part)
            End If
        Next

        Dim result As String = String.Concat(indent, sb)

        For Each line In SkipLines(New String() {result}, width)
            Yield line
        Next
    End Function

    Private Shared Iterator Function BuildParagraphs(
            txt As IEnumerable(Of String),
            length As Integer
        ) As IEnumerable(Of String)

        Dim l As New List(Of String)

        For Each line In txt

            If String.IsNullOrWhiteSpace(line) Then

                For Each part In TakeListLines(l, length)
                    Yield part
                Next

                l.Clear()

                ' One empty string marks each blank input line. A run of blank lines yields one
                ' empty string per line, because TakeListLines yields nothing for an empty list.
                Yield String.Empty

            Else
                l.Add(line)
            End If
        Next

        For Each part In TakeListLines(l, length)
            Yield part
        Next
    End Function

    Private Shared Iterator Function ChunkLines(source As IEnumerable(Of String), length As Integer) As IEnumerable(Of String)
        For Each a In source
            Dim s = If(a, String.Empty)
            s = s.Replace(StringTable.GetCachedText632(), StringTable.GetString246())
            If String.IsNullOrWhiteSpace(s) Then
                Yield String.Empty
                Continue For
            End If
            Dim b = s.Trim()
            Dim index As Integer
            While b.Length > length
                index = b.LastIndexOf(" "c, length)
                ' The line breaks at the last space at or before index length. If that space falls
                ' before Math.Max(10, length \ 2), the line is cut hard at length: with length 40,
                ' a space at 15 is below 20, so the cut is at 40.
                If index < Math.Max(10, length \ 2) Then index = length
                Yield b.Substring(0, index).TrimEnd()
                b = b.Substring(index).TrimStart()
            End While
            If b.Length > 0 Then Yield b
        Next
    End Function

    Private Shared Iterator Function SkipLines(
        source As IEnumerable(Of String),
        length As Integer
    ) As IEnumerable(Of String)

        For Each line In source
            Dim s = If(line, String.Empty).Replace(StringTable.GetCachedText632(), StringTable.GetString246())

            If s.Length = 0 Then
                Yield String.Empty
                Continue For
            End If
            ' A whitespace-only line is yielded unchanged here, whereas ChunkLines turns it into
            ' an empty string.
            If String.IsNullOrWhiteSpace(s) Then
                Yield s
                Continue For
            End If
            Dim indent = s.Length - s.TrimStart().Length
            Dim firstIndent = s.Substring(0, indent)
            Dim rest = s.Substring(indent)

            Dim firstLine = True

            ' Only rest is compared to length, so the first piece can exceed length by the width
            ' of its indent.
            While rest.Length > length
                Dim breakAt = rest.LastIndexOf(" "c, length)
                If breakAt < Math.Max(10, length \ 2) Then breakAt = length

                Dim part = rest.Substring(0, breakAt).TrimEnd()
                ' Only the first piece keeps the indent, and continuation lines start at column
                ' zero.
                Yield If(firstLine, firstIndent & part, part)

                firstLine = False
                rest = rest.Substring(breakAt).TrimStart()
            End While

            If rest.Length > 0 Then
                Yield If(firstLine, firstIndent & rest, rest)
            End If
        Next
    End Function

End Class
End Namespace
