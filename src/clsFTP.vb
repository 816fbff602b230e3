Imports System.Net

''' <summary>
''' Fetches the files of an update from the web server that publishes them (UpdateFtp).
''' </summary>
Public Class clsFTP

    ''' <summary>
    ''' Saves the file at URL as LOCAL_FILE. The update table holds addresses without "http://", so
    ''' one without a scheme is taken as http. A failed download leaves LOCAL_FILE as it was and
    ''' returns False; DOWN_LOAD_SYSTEM_UPDATE then tries again while the file is still missing.
    ''' </summary>
    Public Function DownloadFile_URL(ByVal URL As String, ByVal LOCAL_FILE As String) As Boolean
        If Not URL.Contains("://") Then URL = "http://" & URL
        Try
            Using CLIENT As New WebClient
                IO.File.WriteAllBytes(LOCAL_FILE, CLIENT.DownloadData(URL))
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
