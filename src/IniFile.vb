Imports System.IO

''' <summary>
''' Reads and writes "Key=Value" lines under "[Section]" headings of one ini file. A missing file,
''' section or key reads as the default.
''' </summary>
Public Class IniFile

    Private FileName As String

    Public Sub New(ByVal FileName As String)
        Me.FileName = FileName
    End Sub

    ''' <summary>
    ''' The lines of the file, or none when it cannot be read. Mono's File.Exists answers False for
    ''' a name with a drive letter, such as c:\windows\akty.ini, so the file is simply opened.
    ''' </summary>
    Private Function ReadLines() As List(Of String)
        Try
            Return New List(Of String)(File.ReadAllLines(FileName))
        Catch ex As IOException
            Return New List(Of String)
        End Try
    End Function

    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        Dim InSection As Boolean = False
        For Each Line As String In ReadLines()
            Line = Line.Trim()
            If Line.StartsWith("[") Then
                InSection = String.Compare(Line, "[" & Section & "]", True) = 0
            ElseIf InSection And Line.Contains("=") Then
                If String.Compare(Line.Split("="c)(0).Trim(), Key, True) = 0 Then Return Line.Substring(Line.IndexOf("=") + 1).Trim()
            End If
        Next
        Return DefaultValue
    End Function

    Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As List(Of String) = ReadLines()
        Dim At As Integer = Lines.FindIndex(Function(L) String.Compare(L.Trim(), "[" & Section & "]", True) = 0)
        If At = -1 Then
            Lines.Add("[" & Section & "]")
            At = Lines.Count
        Else
            At += 1
            Do While At < Lines.Count AndAlso Not Lines(At).Trim().StartsWith("[")
                If String.Compare(Lines(At).Split("="c)(0).Trim(), Key, True) = 0 Then
                    Lines.RemoveAt(At)
                    Exit Do
                End If
                At += 1
            Loop
        End If
        Lines.Insert(At, Key & "=" & Value)
        File.WriteAllLines(FileName, Lines.ToArray())
    End Sub

End Class
