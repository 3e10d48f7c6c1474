Imports System.Net
Imports System.Xml
Imports System.IO

''' <summary>
''' Reads an update descriptor once and caches it, downloads the file it points to into the temp
''' folder as StatManager-Setup.exe, and launches that file. CheckForUpdate must succeed before
''' GetUpdate, and GetUpdate before StartInstall; the two events report download progress.
''' </summary>
Public Class UpdateChecker
    Private m_URL As String = ""

    ''' <summary>
    ''' Stays Nothing until one CheckForUpdate call succeeds; after that no check goes back to the
    ''' network.
    ''' </summary>
    Private m_updateInfo As UpdateInformation?
    Private m_LocalInstallLocation As String = ""


    Public Event DownloadProgress(ByVal percent As Integer)
    Public Event DownloadComplete()

    Public PctDone As Integer = 0

    ''' <summary>
    ''' A URL set here takes precedence over the CheckForUpdate argument, but only until the first
    ''' successful check fills the cache.
    ''' </summary>
    Public Sub SetURL(URL As String)
        m_URL = URL
    End Sub


    Structure UpdateInformation
        Dim FileURL As String
        Dim FileSize As Integer
        Dim Version As String
    End Structure

    Public Function CheckForUpdate(URL As String) As UpdateInformation

        ' The URL argument is used only when no URL has been set, and only on the first successful
        ' check.
        If m_updateInfo Is Nothing Then
            If String.IsNullOrEmpty(m_URL) Then
                m_URL = URL
            End If
            'if not from cache then get from URL
            Dim myFile As New Xml.XmlTextReader(m_URL)
            ' With no resolver, external references in the document are not fetched.
            myFile.XmlResolver = Nothing
            Try
                myFile.WhitespaceHandling = Xml.WhitespaceHandling.None
                ' The three Read calls move past the first three nodes so that the reader sits on
                ' the version element.
                myFile.Read()
                myFile.Read()
                'update  LEVEL
                myFile.Read()
                Dim ui As New UpdateInformation

                ' ReadElementString throws XmlException unless the next elements are exactly
                ' version, url and size, in that order.
                ui.Version = myFile.ReadElementString("version")
                ui.FileURL = myFile.ReadElementString("url")
                ' Integer.Parse throws on a size that is not a number. The Finally block still
                ' closes the reader, and the cache stays Nothing, so a later call tries again.
                ui.FileSize = Integer.Parse(myFile.ReadElementString("size"))
                m_updateInfo = ui
            Finally
                myFile.Close()
            End Try
        End If


        Return m_updateInfo
    End Function

    Public Function GetUpdate() As Boolean
        ' Deleting first means that a failed download leaves no older file for StartInstall to
        ' launch.
        If IO.File.Exists(IO.Path.GetTempPath() & "StatManager-Setup.exe") Then
            IO.File.Delete(IO.Path.GetTempPath() & "StatManager-Setup.exe")
        End If
        Dim RV As Boolean
        ' This is outside the Try block, so if CheckForUpdate has not succeeded, .Value throws
        ' InvalidOperationException to the caller.
        If String.IsNullOrEmpty(m_updateInfo.Value.FileURL) = True Then Return False

        Dim response As HttpWebResponse = Nothing
        Dim stream As Stream
        Dim myFile As IO.FileStream = Nothing

        Try
            Dim request As HttpWebRequest = CType(HttpWebRequest.Create(m_updateInfo.Value.FileURL), HttpWebRequest)
            response = CType(request.GetResponse, HttpWebResponse)

            stream = response.GetResponseStream

            ' Create an incoming buffer
            Dim buffer(m_updateInfo.Value.FileSize) As Byte

            ' Read the file 32KB chunks
            Dim CountToGo As Integer = m_updateInfo.Value.FileSize
            ' Each Read asks for at most 32768 bytes. A 100000-byte file takes reads of 32768,
            ' 32768, 32768 and 1696 when every read comes back full.
            Dim ChunkSize As Integer = 1024 * 32
            Dim TotalReadSoFar As Integer = 0, ReadThisPass As Integer = 0

            ' Loop until we have read the whole file
            While CountToGo > 0

                ' Fill current chunk
                ReadThisPass = stream.Read(buffer, TotalReadSoFar, IIf(CountToGo < ChunkSize, CountToGo, ChunkSize))

                ' Make sure we are really reading something
                If ReadThisPass = 0 Then
                    ' A zero read means the server stopped sending. CountToGo stays above zero,
                    ' and the method returns False without writing anything.
                    Exit While
                End If

                ' Adjust counters
                TotalReadSoFar += ReadThisPass
                CountToGo -= ReadThisPass
                ' For 32768 of 100000 bytes, the quotient 32.768 is converted to the Integer 33.
                PctDone = TotalReadSoFar / m_updateInfo.Value.FileSize * 100

                RaiseEvent DownloadProgress(PctDone)
            End While

            ' A download that ended before the stated size is not written.
            If CountToGo > 0 Then Return False
            ' The file is created only after every stated byte has arrived. Since it was deleted
            ' earlier, OpenOrCreate starts a new file.
            myFile = New IO.FileStream(IO.Path.GetTempPath() & "StatManager-Setup.exe", FileMode.OpenOrCreate, FileAccess.Write)

            ' Commit contents of output array into output file
            myFile.Write(buffer, 0, TotalReadSoFar)
            stream.Close()
            myFile.Close()
            RaiseEvent DownloadComplete()
            ' Every exception is caught and ignored, so RV stays False on any failure.
            RV = True
        Catch ex As Exception
        Finally
            If myFile IsNot Nothing Then myFile.Close()
            If response IsNot Nothing Then response.Close()
        End Try
        Return RV
    End Function

    Public Sub StartInstall()
        Try
            If IO.File.Exists(IO.Path.GetTempPath() & "StatManager-Setup.exe") = True Then
                ' Starting the path lets the shell run the installer. Failures are ignored, and
                ' nothing happens when the file is not there.
                System.Diagnostics.Process.Start(IO.Path.GetTempPath() & "StatManager-Setup.exe")
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
