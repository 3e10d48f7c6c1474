Imports System.Text
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Security

Namespace StatManagerOnline
''' <summary>
''' Wraps HttpWebRequest for GET and multipart POST calls that send Basic credentials and hand back
''' the reply body as raw bytes in a StatManagerWebResponse. A WebException never leaves these
''' methods, because it is turned into a ReturnCode, but any other exception reaches the caller.
''' </summary>
Public Class WebHelper

    ''' <summary>
    ''' ReturnCode is 0 when the body was read completely, the HTTP status code when the server
    ''' answered with an error, and 999 when there was no connection, no response, or the body
    ''' stopped before its declared length.
    ''' </summary>
    Public Structure StatManagerWebResponse
        Public ReturnCode As Integer
        Public Content As Byte() ' Binary
        Public ContentLength As Integer
        Public ServerResponseTime As DateTime
    End Structure


    ''' <summary>
    ''' When this is Nothing, no Authorization header is added, so requests go out anonymously.
    ''' </summary>
    Private mUserName As String
    Private mPassword As SecureString
    Private mUserAgent As String

    ''' <summary>
    ''' The SecureString is kept by reference, not copied, so it must stay undisposed for as long as
    ''' requests are made; each request turns it back into a string when it builds the header.
    ''' </summary>
    Public Sub New(ByVal userName As String, ByVal password As SecureString, Optional ByVal UserAgent As String = "StatMgrWin")
        ' copy members into local storage
        '--------------------------------
        mUserName = userName
        mPassword = password
        mUserAgent = UserAgent
    End Sub

    ''' <summary>Reads a chunked answer, which has no length (-1), to its end.</summary>
    Private Shared Function ReadToEnd(ByVal responseStream As Stream) As Byte()
        ' CopyTo keeps reading until the stream returns no more bytes, so a body of unknown length
        ' ends up entirely in memory.
        Dim ms As New MemoryStream()
        responseStream.CopyTo(ms)
        Return ms.ToArray()
    End Function

    Public Function HttpGetFile(url As String) As StatManagerWebResponse
        ' These defaults are what the caller gets if a WebException is caught: Content stays
        ' Nothing, and ServerResponseTime stays the empty DateTime.
        Dim result As New StatManagerWebResponse
        result.Content = Nothing
        result.ContentLength = 0
        result.ReturnCode = 0
        result.ServerResponseTime = Nothing

        ' define an HttpWebRequest object
        '--------------------------------
        Dim wr As HttpWebRequest = CType(HttpWebRequest.Create(url), HttpWebRequest)


        wr.Method = "GET"
        wr.Accept = "application/json"

        ' allow the response to be gzipped
        '---------------------------------
        ' (cheating, we do not test whether the response is actually compressed or not)
        wr.Headers("Accept-Encoding") = "gzip"

        ' set a user agent
        '-----------------
        ' (that can be used by IIS to form a meaningful log)
        wr.UserAgent = mUserAgent

        ' Set the Authorization header (if not null)
        '-------------------------------------------
        If Not (mUserName Is Nothing) Then
            ' because of IIS authentication options, the encoding should be performed with ANSI, NOT UNICODE
            '------------------------------------------------------------------------------------------------
            Dim bstr As IntPtr = IntPtr.Zero
            ' SecureStringToBSTR copies the password into an unmanaged BSTR, and PtrToStringBSTR
            ' turns that into an ordinary managed string for the header.
            bstr = Marshal.SecureStringToBSTR(mPassword)
            Dim pwdString As Object = Marshal.PtrToStringBSTR(bstr)
            If pwdString <> "" Then pwdString.Replace(pwdString, New String("0"c, pwdString.Length))
            ' The Basic value is Base64 of the ASCII bytes of "user:password"; for user "a" and
            ' password "b" that is "a:b", which gives "YTpi". Any non-ASCII character becomes "?"
            ' before encoding.
            wr.Headers.Add("Authorization", "Basic " & Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(mUserName & ":" & pwdString)))
        End If

        ' get the response
        '-----------------
        Dim responseStream As Stream = Nothing

        Dim buffer As Byte() = Nothing

        Try
            ' get the response
            '-----------------
            Dim wres As HttpWebResponse = CType(wr.GetResponse(), HttpWebResponse)
            ' Returning Nothing from a function that returns a structure gives its default value,
            ' so the caller sees ReturnCode 0 with Content Nothing.
            If wres Is Nothing Then
                Return Nothing
            End If


            ' get the server response time
            '-----------------------------
            result.ServerResponseTime = Date.Parse(wres.Headers("Date"), Globalization.CultureInfo.InvariantCulture)

            Dim l As Integer
            Dim br As Integer
            ' ContentLength is -1 when the server sends no length, as with a chunked reply. CInt
            ' throws OverflowException for a length above Integer.MaxValue.
            Dim chunk As Integer = CInt(wres.ContentLength)
            Dim offset As Integer = 0

            br = CInt(wres.ContentLength)
            ' A declared length of 10000 gives buffer(9999), which is 10000 bytes. A length of 0
            ' or -1 gives buffer(-1), an empty array.
            ReDim buffer(Math.Max(chunk, 0) - 1)
            responseStream = wres.GetResponseStream()
            ' For an unknown length, the whole body is read here instead. The loop then does not
            ' run, since offset 0 is never less than -1.
            If wres.ContentLength < 0 Then buffer = ReadToEnd(responseStream)
            ' br counts the bytes still missing, and each Read asks for at most 4096 of them. Read
            ' may return fewer, so offset and br advance by l. Full reads of a 10000-byte body
            ' take 4096, 4096 and 1808.
            While offset < wres.ContentLength
                l = responseStream.Read(buffer, offset, CInt(IIf(br > 4096, 4096, br)))
                ' A zero read means the stream ended early. The buffer is still returned at its
                ' declared size, with the unread tail left as zeros.
                If l = 0 Then
                    ' The connection ended before the whole content came.
                    result.ReturnCode = 999
                    Exit While
                End If
                offset += l
                br -= l
            End While
            responseStream.Close()

            result.Content = buffer
            ' For a chunked reply this is the number of bytes actually received. For a reply cut
            ' short it is the declared length.
            result.ContentLength = buffer.Length

        Catch ex As WebException
            ' Without a response object, for example after a failed connection, a name lookup
            ' failure or a timeout, there is no status code to report, so 999 stands in for it.
            If ex.Status = WebExceptionStatus.ConnectFailure OrElse ex.Response Is Nothing Then
                result.ReturnCode = 999
                Return result
            End If
            ' For an HTTP error reply such as 404, HttpWebRequest throws with Response set. The
            ' status enum becomes its number, and closing the response releases the connection.
            result.ReturnCode = CType(ex.Response, HttpWebResponse).StatusCode
            ex.Response.Close()

            Return result
        End Try
        Return result
    End Function


    ''' <summary>
    ''' Builds the whole multipart body in a MemoryStream before connecting: first each name/value
    ''' pair, then every file under the field name uplTheFile. The reply is then read the same way
    ''' as in HttpGetFile, but in 2048-byte reads.
    ''' </summary>
    Public Function HttpPost(url As String, files() As String, nvc As System.Collections.Specialized.NameValueCollection) As StatManagerWebResponse
        Dim result As New StatManagerWebResponse
        result.Content = Nothing
        result.ContentLength = 0
        result.ReturnCode = 0
        result.ServerResponseTime = Nothing

        ' The boundary is the current tick count in hexadecimal, so it changes from call to call.
        Dim boundary As String = "----------------------------" + DateTime.Now.Ticks.ToString("x")


        'format post string
        '-----------------------------------------------
        Dim data As System.IO.Stream = New MemoryStream()

        ' boundaryBytes separates parts. closingBytes adds the trailing "--" that ends the body.
        Dim boundaryBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(ControlChars.CrLf & "--" & boundary & ControlChars.CrLf)
        Dim closingBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(ControlChars.CrLf & "--" & boundary & "--" & ControlChars.CrLf)
        ' Each form field carries its own leading CRLF--boundary line, so no boundaryBytes are
        ' written between fields. The value follows the blank line.
        Dim formDataTemplate As String = ControlChars.CrLf + "--" & boundary & ControlChars.CrLf & "Content-Disposition: form-data; name=""{0}"";" & ControlChars.CrLf & ControlChars.CrLf & "{1}"
        If Not (nvc Is Nothing) Then
            For Each key As String In nvc.Keys
                Dim formitem As String = String.Format(formDataTemplate, key, nvc(key))
                Dim formitembytes As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(formitem)
                data.Write(formitembytes, 0, formitembytes.Length)
            Next
        End If


        ' This boundary opens the part for the first file. It is written even when files is
        ' Nothing or empty.
        data.Write(boundaryBytes, 0, boundaryBytes.Length)

        Dim headerTemplate As String = "Content-Disposition: form-data; name=""{0}""; filename=""{1}""" + ControlChars.CrLf + "Content-Type: application/octet-stream" + ControlChars.CrLf + ControlChars.CrLf

        If Not files Is Nothing Then

            For x As Integer = 0 To files.Length - 1
                ' The filename sent is the string from files(x) exactly as given, including any
                ' directory part.
                Dim header As String = String.Format(headerTemplate, "uplTheFile", files(x))
                Dim headerbytes As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(header)
                data.Write(headerbytes, 0, headerbytes.Length)


                ' This is outside the Try block, so a missing or locked file throws straight to
                ' the caller before any request is made.
                Dim fileStream As New FileStream(files(x), FileMode.Open, FileAccess.Read)
                Dim fileBuffer As Byte() = New Byte(1023) {}

                Dim bytesRead As Integer = 0

                ' Copies the file into the body 1024 bytes at a time, until Read returns 0.
                bytesRead = fileStream.Read(fileBuffer, 0, fileBuffer.Length)
                While bytesRead <> 0
                    data.Write(fileBuffer, 0, bytesRead)
                    bytesRead = fileStream.Read(fileBuffer, 0, fileBuffer.Length)
                End While
                ' Between files a boundary opens the next part, and after the last file the
                ' closing delimiter ends the body. Two files give header1, data1, boundary,
                ' header2, data2, closing.
                Dim endBytes As Byte() = If(x = files.Length - 1, closingBytes, boundaryBytes)
                data.Write(endBytes, 0, endBytes.Length)
                fileStream.Close()
            Next

        End If

        ' define an HttpWebRequest object
        '--------------------------------
        Dim wr As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
        wr.ContentType = "multipart/form-data; boundary=" + boundary

        wr.Method = "POST"
        wr.KeepAlive = True

        ' set a user agent
        '-----------------
        ' (that can be used by IIS to form a meaningful log)
        wr.UserAgent = mUserAgent

        ' Set the Authorization header (if not null)
        '-------------------------------------------
        If Not (mUserName Is Nothing) Then
            ' because of IIS authentication options, the encoding should be performed with ANSI, NOT UNICODE
            '------------------------------------------------------------------------------------------------
            Dim bstr As IntPtr = IntPtr.Zero
            bstr = Marshal.SecureStringToBSTR(mPassword)
            Dim pwdString As Object = Marshal.PtrToStringBSTR(bstr)
            If pwdString <> "" Then pwdString.Replace(pwdString, New String("0"c, pwdString.Length))
            wr.Headers.Add("Authorization", "Basic " & Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(mUserName & ":" & pwdString)))
        End If

        ' The body is sent with an exact length, so this must equal the number of bytes written to
        ' rqstr below.
        wr.ContentLength = data.Length
        Try
            ' Opening the request stream is where connecting happens, so it sits inside the Try
            ' block and connection failures reach the WebException handler.
            Dim rqstr As System.IO.Stream = wr.GetRequestStream()
            data.Position = 0
            ' A MemoryStream Read returns every remaining byte in one call, so one Read fills
            ' tempBuffer.
            Dim tempBuffer As Byte() = New Byte(data.Length - 1) {}
            data.Read(tempBuffer, 0, tempBuffer.Length)
            data.Close()
            rqstr.Write(tempBuffer, 0, tempBuffer.Length)
            rqstr.Close()


            ' get the response
            '-----------------
            Dim responseStream As Stream = Nothing
            Dim buffer As Byte() = Nothing
            ' get the response
            Dim wres As HttpWebResponse = DirectCast(wr.GetResponse(), HttpWebResponse)
            If wres Is Nothing Then
                Return Nothing
            End If

            ' get the server response time
            '-----------------------------
            result.ServerResponseTime = Date.Parse(wres.Headers("Date"), Globalization.CultureInfo.InvariantCulture)

            Dim offset As Integer = 0
            Dim l As Integer, br As Integer
            br = CInt(wres.ContentLength)
            ' This sizes the buffer as in HttpGetFile, but works directly on the Long
            ' ContentLength.
            ReDim buffer(CInt(((Math.Max(wres.ContentLength, 0) - 1))))
            responseStream = wres.GetResponseStream()
            If wres.ContentLength < 0 Then buffer = ReadToEnd(responseStream)
            While offset < wres.ContentLength
                ' The same fill loop as in HttpGetFile, with at most 2048 bytes per read.
                l = responseStream.Read(buffer, offset, CInt(IIf(br > 2048, 2048, br)))
                If l = 0 Then
                    ' The connection ended before the whole content came.
                    result.ReturnCode = 999
                    Exit While
                End If
                offset += l
                br -= l
            End While
            responseStream.Close()

            result.Content = buffer
            result.ContentLength = buffer.Length

        Catch ex As System.Net.WebException
            ' Errors map the same way as in HttpGetFile: 999 without a response, otherwise the
            ' HTTP status code.
            If ex.Status = WebExceptionStatus.ConnectFailure OrElse ex.Response Is Nothing Then
                result.ReturnCode = 999
                Return result
            End If

            result.ReturnCode = CType(ex.Response, HttpWebResponse).StatusCode
            ex.Response.Close()

            Return result
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Works like HttpGetFile, except that the caller sets the Accept header and no Accept-Encoding
    ''' header is sent.
    ''' </summary>
    Public Function HttpGet(url As String, accepts As String) As StatManagerWebResponse
        Dim result As New StatManagerWebResponse
        result.Content = Nothing
        result.ContentLength = 0
        result.ReturnCode = 0
        result.ServerResponseTime = Nothing

        ' define an HttpWebRequest object
        '--------------------------------
        Dim wr As HttpWebRequest = CType(HttpWebRequest.Create(url), HttpWebRequest)

        wr.Method = "GET"
        wr.Accept = accepts
        wr.UserAgent = mUserAgent

        ' Set the Authorization header (if not null)
        '-------------------------------------------
        If Not (mUserName Is Nothing) Then
            ' because of IIS authentication options, the encoding should be performed with ANSI, NOT UNICODE
            '------------------------------------------------------------------------------------------------
            Dim bstr As IntPtr = IntPtr.Zero
            bstr = Marshal.SecureStringToBSTR(mPassword)
            Dim pwdString As Object = Marshal.PtrToStringBSTR(bstr)
            If pwdString <> "" Then pwdString.Replace(pwdString, New String("0"c, pwdString.Length))
            wr.Headers.Add("Authorization", "Basic " & Convert.ToBase64String(System.Text.Encoding.ASCII.GetBytes(mUserName & ":" & pwdString)))
        End If

        ' get the response
        '-----------------
        Dim responseStream As Stream = Nothing

        Dim buffer As Byte() = Nothing

        Try
            ' get the response
            '-----------------
            Dim wres As HttpWebResponse = CType(wr.GetResponse(), HttpWebResponse)
            If wres Is Nothing Then
                Return Nothing
            End If


            ' get the server response time
            '-----------------------------
            result.ServerResponseTime = Date.Parse(wres.Headers("Date"), Globalization.CultureInfo.InvariantCulture)

            Dim l As Integer
            Dim br As Integer
            Dim chunk As Integer = CInt(wres.ContentLength)
            Dim offset As Integer = 0

            br = CInt(wres.ContentLength)
            ReDim buffer(Math.Max(chunk, 0) - 1)
            responseStream = wres.GetResponseStream()
            ' A reply without a length is read whole by ReadToEnd, which skips the loop below.
            If wres.ContentLength < 0 Then buffer = ReadToEnd(responseStream)
            While offset < wres.ContentLength
                l = responseStream.Read(buffer, offset, CInt(IIf(br > 4096, 4096, br)))
                If l = 0 Then
                    ' The connection ended before the whole content came.
                    result.ReturnCode = 999
                    Exit While
                End If
                offset += l
                br -= l
            End While
            responseStream.Close()

            result.Content = buffer
            result.ContentLength = buffer.Length

        Catch ex As WebException
            ' Errors map the same way as in HttpGetFile.
            If ex.Status = WebExceptionStatus.ConnectFailure OrElse ex.Response Is Nothing Then
                result.ReturnCode = 999
                Return result
            End If
            result.ReturnCode = CType(ex.Response, HttpWebResponse).StatusCode
            ex.Response.Close()

            Return result
        End Try
        Return result
    End Function

End Class
End Namespace
