Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' The GUIDs here must match the constants below; changing either set breaks COM clients already
''' registered against them.
''' </summary>
<Microsoft.VisualBasic.ComClass("b47a769d-d1e5-41ab-8dda-c5fb4d664fa5", "6d53a229-b4ea-4a8e-8399-ab5db7ec3e59", _
    "d61bf6fb-019e-45c9-9ad8-18094218bb41")> _
Public Class WebServices

#Region "COM GUIDs"
    Public Const ClassId As String = "b47a769d-d1e5-41ab-8dda-c5fb4d664fa5"
    Public Const InterfaceId As String = "6d53a229-b4ea-4a8e-8399-ab5db7ec3e59"
    Public Const EventsId As String = "d61bf6fb-019e-45c9-9ad8-18094218bb41"
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Sends "qry=" plus the query as a form POST and returns the reply text minus its last
    ''' character, or a message starting with "ERROR:".
    ''' </summary>
    Function fktWebQuery(ByVal strQueryString As String) As String

        ' http://www.docstoc.com/docs/40805018/DSW1-Web-Query-vb6-example-Dim-objHTTP-As-WinHttpRequest

        Dim strResult As String = ""
        Dim objWebRequest As HttpWebRequest
        Dim objWebResponse As HttpWebResponse = Nothing
        Dim boolAllowAutoRedirect As Boolean = True
        Dim intTimeOut As Integer = System.Threading.Timeout.Infinite
        Dim strPostData As String = ""

        ' The query is appended as given, so callers must form-encode it themselves.
        strPostData = "qry=" & strQueryString

        ' Encoding.ASCII turns any non-ASCII character into '?'.
        Dim bytPostData As Byte() = Encoding.ASCII.GetBytes(strPostData)

        Try

            objWebRequest = DirectCast(WebRequest.Create("http://queryservice.example/scripts/queryService.php"), HttpWebRequest)
            objWebRequest.Method = "POST"
            objWebRequest.Accept = "*/*"
            objWebRequest.AllowAutoRedirect = boolAllowAutoRedirect
            objWebRequest.Timeout = intTimeOut
            objWebRequest.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength must equal the number of bytes written below and be set before
            ' GetRequestStream.
            objWebRequest.ContentLength = bytPostData.Length

            Using postDataStream As Stream = objWebRequest.GetRequestStream()
                postDataStream.Write(bytPostData, 0, bytPostData.Length)
                postDataStream.Close()
            End Using

            Try

                objWebResponse = DirectCast(objWebRequest.GetResponse(), HttpWebResponse)

                Select Case objWebResponse.StatusCode
                    Case HttpStatusCode.OK

                        Dim content As String
                        Dim sr As New StreamReader(objWebResponse.GetResponseStream(), System.Text.Encoding.UTF8)
                        content = sr.ReadToEnd()
                        ' Drops the last character, e.g. "42\n" becomes "42". A one-character or
                        ' empty reply counts as an empty answer.
                        If Len(content) > 1 Then
                            strResult = Left(content, Len(content) - 1)
                        Else
                            strResult = "ERROR: Empty answer."
                        End If

                    Case HttpStatusCode.Found, HttpStatusCode.MovedPermanently
                        strResult = String.Format("ERROR: Unable to read response content. URL has moved. StatusCode={0}.", CInt(objWebResponse.StatusCode))

                    Case HttpStatusCode.NotFound
                        strResult = String.Format("ERROR: Unable to read response content. URL not found. StatusCode={0}.", CInt(objWebResponse.StatusCode))

                    Case Else
                        strResult = String.Format("ERROR: Unable to read response content. StatusCode={0}.", CInt(objWebResponse.StatusCode))

                End Select

            Catch e As WebException
                ' "(1)" means the body was sent and the response failed. GetResponse throws
                ' WebException for error status codes, and its message is appended.
                strResult = "ERROR: Unable to execute URL (1)." & vbCr & e.Message
            Finally
                If Not IsNothing(objWebResponse) Then
                    objWebResponse.Close()
                End If
            End Try


        Catch ex As Exception
            ' "(2)" covers failures before a response was requested, such as a failing request
            ' stream, with no detail.
            strResult = "ERROR: Unable to execute URL (2)."
        End Try

        fktWebQuery = strResult

    End Function


    ''' <summary>
    ''' Same as fktWebQuery, but posts the caller's string unchanged to any URL and returns no
    ''' exception text.
    ''' </summary>
    Function fktWebPost(ByVal strPostString As String, ByVal strURL As String) As String

        ' http://www.docstoc.com/docs/40805018/DSW1-Web-Query-vb6-example-Dim-objHTTP-As-WinHttpRequest

        Dim strResult As String = ""
        Dim objWebRequest As HttpWebRequest
        Dim objWebResponse As HttpWebResponse = Nothing
        Dim boolAllowAutoRedirect As Boolean = True
        Dim intTimeOut As Integer = System.Threading.Timeout.Infinite
        Dim strPostData As String = ""

        strPostData = strPostString

        Dim bytPostData As Byte() = Encoding.ASCII.GetBytes(strPostData)

        Try

            ' Non-HTTP URLs fail this cast and fall to the outer catch.
            objWebRequest = DirectCast(WebRequest.Create(strURL), HttpWebRequest)
            objWebRequest.Method = "POST"
            objWebRequest.Accept = "*/*"
            objWebRequest.AllowAutoRedirect = boolAllowAutoRedirect
            objWebRequest.Timeout = intTimeOut
            objWebRequest.ContentType = "application/x-www-form-urlencoded"
            objWebRequest.ContentLength = bytPostData.Length

            Using postDataStream As Stream = objWebRequest.GetRequestStream()
                postDataStream.Write(bytPostData, 0, bytPostData.Length)
                postDataStream.Close()
            End Using

            Try

                objWebResponse = DirectCast(objWebRequest.GetResponse(), HttpWebResponse)

                Select Case objWebResponse.StatusCode
                    Case HttpStatusCode.OK

                        Dim content As String
                        Dim sr As New StreamReader(objWebResponse.GetResponseStream(), System.Text.Encoding.UTF8)
                        content = sr.ReadToEnd()
                        If Len(content) > 1 Then
                            strResult = Left(content, Len(content) - 1)
                        Else
                            strResult = "ERROR: Empty answer."
                        End If

                    Case HttpStatusCode.Found, HttpStatusCode.MovedPermanently
                        strResult = String.Format("ERROR: Unable to read response content. URL has moved. StatusCode={0}.", CInt(objWebResponse.StatusCode))

                    Case HttpStatusCode.NotFound
                        strResult = String.Format("ERROR: Unable to read response content. URL not found. StatusCode={0}.", CInt(objWebResponse.StatusCode))

                    Case Else
                        strResult = String.Format("ERROR: Unable to read response content. StatusCode={0}.", CInt(objWebResponse.StatusCode))

                End Select

            Catch e As WebException
                strResult = "ERROR: Unable to execute URL."
            Finally
                If Not IsNothing(objWebResponse) Then
                    objWebResponse.Close()
                End If
            End Try


        Catch ex As Exception
            strResult = "ERROR: Unable to execute URL."
        End Try

        fktWebPost = strResult

    End Function


End Class
