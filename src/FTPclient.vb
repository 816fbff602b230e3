Imports System.IO
Imports System.Net

''' <summary>
''' The file server's FTP: attachments, standard drawings and the program files of an upgrade.
''' SITE is "host" or "host:port"; a remote name is a path from the FTP root, with "/" or "\"
''' between folders and a leading "/" or not. Each call is its own connection, and every call
''' tells failure by returning False instead of raising.
''' </summary>
Public Class FTPclient
    Private ReadOnly FTP_SITE As String
    Private ReadOnly FTP_LOGIN As NetworkCredential

    Public Sub New(ByVal SITE As String, ByVal USER As String, ByVal PASSWORD As String)
        FTP_SITE = SITE
        FTP_LOGIN = New NetworkCredential(USER, PASSWORD)
    End Sub

    ''' <summary>
    ''' Sends the local file to REMOTE_FILE, making any folder of the path the server lacks first.
    ''' </summary>
    Public Function Upload(ByVal LOCAL_FILE As String, ByVal REMOTE_FILE As String) As Boolean
        Try
            Dim DATA() As Byte = File.ReadAllBytes(LOCAL_FILE)
            Dim PARTS() As String = REMOTE_PATH(REMOTE_FILE).Split("/"c)
            ' MKD fails for a folder that is already there, so each failure is passed over; a folder
            ' that really could not be made shows in the STOR below.
            For I As Integer = 1 To PARTS.GetUpperBound(0)
                Try
                    FTP_REQUEST(String.Join("/", PARTS, 0, I), WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
                Catch ex As WebException
                End Try
            Next
            Dim REQ As FtpWebRequest = FTP_REQUEST(REMOTE_FILE, WebRequestMethods.Ftp.UploadFile)
            REQ.ContentLength = DATA.Length
            Using STREAM As Stream = REQ.GetRequestStream()
                STREAM.Write(DATA, 0, DATA.Length)
            End Using
            REQ.GetResponse().Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fetches REMOTE_FILE into LOCAL_FILE, making its local folder. An existing local file is
    ''' replaced only when PERMIT_OVERWRITE is True. The file is written only once the whole
    ''' transfer has arrived, so a failed download leaves no empty or partial file behind.
    ''' </summary>
    Public Function Download(ByVal REMOTE_FILE As String, ByVal LOCAL_FILE As String, ByVal PERMIT_OVERWRITE As Boolean) As Boolean
        Try
            If PERMIT_OVERWRITE = False AndAlso File.Exists(LOCAL_FILE) Then Return False
            Dim DATA As New MemoryStream
            Using RESPONSE As WebResponse = FTP_REQUEST(REMOTE_FILE, WebRequestMethods.Ftp.DownloadFile).GetResponse()
                RESPONSE.GetResponseStream().CopyTo(DATA)
            End Using
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(LOCAL_FILE)))
            File.WriteAllBytes(LOCAL_FILE, DATA.ToArray())
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the server reports a modification time for REMOTE_FILE (MDTM), which it does only
    ''' for a file. (SIZE would do as well, but Mono asks for it in ASCII mode, which servers refuse.)
    ''' </summary>
    Public Function FtpFileExists(ByVal REMOTE_FILE As String) As Boolean
        Try
            FTP_REQUEST(REMOTE_FILE, WebRequestMethods.Ftp.GetDateTimestamp).GetResponse().Close()
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

    Private Shared Function REMOTE_PATH(ByVal REMOTE_FILE As String) As String
        Return REMOTE_FILE.Replace("\", "/").TrimStart("/"c)
    End Function

    Private Function FTP_REQUEST(ByVal REMOTE_FILE As String, ByVal METHOD As String) As FtpWebRequest
        Dim REQ As FtpWebRequest = CType(WebRequest.Create(New Uri("ftp://" & FTP_SITE & "/" & REMOTE_PATH(REMOTE_FILE))), FtpWebRequest)
        REQ.Credentials = FTP_LOGIN
        REQ.Method = METHOD
        REQ.UseBinary = True
        REQ.KeepAlive = False
        Return REQ
    End Function
End Class
