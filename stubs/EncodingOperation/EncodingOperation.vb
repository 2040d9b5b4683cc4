' Stand-in for the EncodingOperation library: only the members the program calls. It reads and
' writes text files in the Japanese encodings; detection is handed to the UTF.Unknown package,
' after a check for byte order marks.
Imports System.IO
Imports System.Text
Imports UtfUnknown

Public Enum EncodingJP
    ASCII
    SJIS
    EUC
    JIS
    UNICODE
    UNICODE_BIG
    UTF8
    UTF8_BOM
    UTF7
End Enum

Public Class TextFileEncoding

    ''' <summary>
    ''' The .NET encoding for each value. ASCII text is written as Shift_JIS, so a Japanese
    ''' replacement added to an ASCII file stays readable.
    ''' </summary>
    Public Shared Function GetEncoding(ByVal code As EncodingJP) As Encoding
        Select Case code
            Case EncodingJP.EUC
                Return Encoding.GetEncoding(51932)
            Case EncodingJP.JIS
                Return Encoding.GetEncoding(50220)
            Case EncodingJP.UNICODE
                Return Encoding.Unicode
            Case EncodingJP.UNICODE_BIG
                Return Encoding.BigEndianUnicode
            Case EncodingJP.UTF8
                Return New UTF8Encoding(False)
            Case EncodingJP.UTF8_BOM
                Return New UTF8Encoding(True)
            Case EncodingJP.UTF7
                Return Encoding.UTF7
            Case Else
                Return Encoding.GetEncoding(932)
        End Select
    End Function

    ''' <summary>
    ''' Returns the file's text. With detect True the encoding is found from the bytes and handed
    ''' back; failed comes back True when the file cannot be read or is no text in a known encoding.
    ''' </summary>
    Public Shared Function LoadFromFile(ByVal path As String, ByRef code As EncodingJP, ByVal detect As Boolean, ByRef failed As Boolean) As String
        Dim bytes As Byte()
        failed = False
        Try
            bytes = File.ReadAllBytes(path)
        Catch ex As Exception
            failed = True
            Return ""
        End Try
        If detect Then
            If bytes.Length = 0 Then
                code = EncodingJP.ASCII
            ElseIf bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then
                code = EncodingJP.UTF8_BOM
            ElseIf bytes.Length >= 2 AndAlso bytes(0) = &HFF AndAlso bytes(1) = &HFE Then
                code = EncodingJP.UNICODE
            ElseIf bytes.Length >= 2 AndAlso bytes(0) = &HFE AndAlso bytes(1) = &HFF Then
                code = EncodingJP.UNICODE_BIG
            Else
                Dim found As DetectionDetail = CharsetDetector.DetectFromBytes(bytes).Detected
                Select Case If(found Is Nothing, "", found.EncodingName.ToLowerInvariant())
                    Case "ascii"
                        code = EncodingJP.ASCII
                    Case "shift_jis", "shift-jis"
                        code = EncodingJP.SJIS
                    Case "euc-jp"
                        code = EncodingJP.EUC
                    Case "iso-2022-jp"
                        code = EncodingJP.JIS
                    Case "utf-8"
                        code = EncodingJP.UTF8
                    Case Else
                        failed = True
                End Select
            End If
        End If
        Using reader As New StreamReader(New MemoryStream(bytes), GetEncoding(code), True)
            Return reader.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Writes the text in the given encoding, with a byte order mark for UTF8_BOM, UNICODE and
    ''' UNICODE_BIG; returns False when the file cannot be written.
    ''' </summary>
    Public Shared Function SaveToFile(ByVal path As String, ByVal text As String, ByVal code As EncodingJP) As Boolean
        Try
            File.WriteAllText(path, text, GetEncoding(code))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
