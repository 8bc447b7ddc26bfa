Imports System.Security.Cryptography

''' <summary>
''' MediaPack readings.txt outdir: writes every "== file | key | IV" entry of the readings file as a
''' small RTF document under outdir, whose paragraphs are the entry's lines, DES-encrypted the way
''' Form1.EncryptOrDecryptFile reads it back (key and IV made from the first eight characters, as
''' GetKeyByteArray does).
''' </summary>
Module MediaPack

    Function KeyBytes(ByVal Text As String) As Byte()
        Return Array.ConvertAll(Text.PadRight(8).Substring(0, 8).ToCharArray(), Function(C) CByte(AscW(C)))
    End Function

    Sub Write(ByVal OutDir As String, ByVal Header As String, ByVal Lines As List(Of String))
        Dim Parts() As String = Header.Split("|"c)
        Dim Target As String = Path.Combine(OutDir, Parts(0).Trim())
        Dim Rtf As String = "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs22 " & String.Join("\par ", Lines.ToArray()) & "}"
        Directory.CreateDirectory(Path.GetDirectoryName(Target))
        Using Des As New DESCryptoServiceProvider, Output As New FileStream(Target, FileMode.Create), _
              Crypto As New CryptoStream(Output, Des.CreateEncryptor(KeyBytes(Parts(1).Trim()), KeyBytes(Parts(2).Trim())), CryptoStreamMode.Write)
            Dim Bytes() As Byte = Text.Encoding.ASCII.GetBytes(Rtf)
            Crypto.Write(Bytes, 0, Bytes.Length)
        End Using
    End Sub

    Sub Main(ByVal Args() As String)
        Dim Header As String = Nothing
        Dim Lines As New List(Of String)
        For Each Line As String In File.ReadAllLines(Args(0))
            If Line.StartsWith("==") Then
                If Header IsNot Nothing Then Write(Args(1), Header, Lines)
                Header = Line.Substring(2)
                Lines.Clear()
            ElseIf Header IsNot Nothing And Line.Trim() <> "" Then
                Lines.Add(Line)
            End If
        Next
        If Header IsNot Nothing Then Write(Args(1), Header, Lines)
    End Sub

End Module
