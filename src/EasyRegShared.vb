''' <summary>
''' Holds state the forms share: the registry key path, the registered email and key, an agreement
''' flag, and the license URL read from app settings when the module loads. CalcLicense hashes a
''' fixed prefix plus the trimmed, lowercased email with SHA-256. It returns the first ten bytes as
''' hyphen-separated hex pairs. GetFromWeb returns the page text, or "ERROR" on any exception.
''' CheckInternet reports only whether a TCP connection to the license URL's host and port opens.
''' </summary>
Module EasyRegShared
    Public strRegKey As String = "Software\LorveNo\EasyReg"
    Public strEmail As String
    Public strLicense As String
    Public blnEULA As Boolean
    Public strLicenseURL As String = System.Configuration.ConfigurationManager.AppSettings("LicenseURL")

    Public Function CalcLicense(ByVal email As String) As String
        Dim hash() As Byte = System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes("EasyReg|" & LCase(Trim(email))))
        Return BitConverter.ToString(hash, 0, 10)
    End Function

    Public Function GetFromWeb(ByVal url As String) As String
        Try
            Using client As New System.Net.WebClient()
                Return client.DownloadString(url)
            End Using
        Catch ex As Exception
            Return "ERROR"
        End Try
    End Function

    Public Function CheckInternet() As Boolean
        Try
            Dim uri As New Uri(strLicenseURL)
            Using client As New System.Net.Sockets.TcpClient(uri.Host, uri.Port)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
