' Part of the Excel and AutoCAD stand-ins: how a field of their plain text files is written.
' Tabs, line breaks and backslashes inside a field are written \t \r \n \\.
Imports System.Text

Friend Module PlainText
    Friend Function Escape(Text As String) As String
        Return Text.Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCr, "\r").Replace(vbLf, "\n")
    End Function

    Friend Function Unescape(Text As String) As String
        Dim Plain As New StringBuilder
        Dim I As Integer = 0
        While I < Text.Length
            If Text(I) = "\"c AndAlso I + 1 < Text.Length Then
                I += 1
                Plain.Append(If(Text(I) = "t"c, vbTab, If(Text(I) = "r"c, vbCr, If(Text(I) = "n"c, vbLf, Text(I).ToString()))))
            Else
                Plain.Append(Text(I))
            End If
            I += 1
        End While
        Return Plain.ToString()
    End Function
End Module
