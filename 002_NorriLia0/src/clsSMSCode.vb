' Builds SMS text and sends it to an HTTP gateway. SMSMessage fills the <point> and <customername>
' placeholders of a template. ReadSMSSettings loads the gateway settings from the first row of the
' "[SMSReading]" result into an ArrayList. SMSApicall sends a message as a GET query string, and
' SMSCore sends one as a form POST. Failures come back as False, with the exception text in
' ErrorMsg where the method has that parameter.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Public Class clsSMSCode

    Dim dbcls As New dbClass
    Dim errstr As String = String.Empty
    ''' <summary>
    ''' ReadSMSSettings replaces this DataSet on every call, so it only ever holds the latest
    ''' settings read.
    ''' </summary>
    Dim dssms As New DataSet

    Public Function SMSMessage(ByRef Msg As String, ByVal Points As String, ByVal Customername As String, ByRef ErrorMsg As String) As Boolean
        Try
            ' The replacement text goes through Regex substitution, so a "$" sequence in Points or
            ' Customername is treated as a pattern token. For example, the template "Dear
            ' <CustomerName>, you have <point> points" with Points "120" and Customername
            ' "Customer1" gives "Dear Customer1, you have 120 points". A Nothing argument throws,
            ' which ends in the Catch and returns False.
            Msg = Regex.Replace(Msg, "<point>", Points, RegexOptions.IgnoreCase)
            Msg = Regex.Replace(Msg, "<customername>", Customername, RegexOptions.IgnoreCase)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Public Function ReadSMSSettings(ByRef ErrorMsg As String, ByRef Ary As ArrayList) As Boolean
        Try
            dssms = dbcls._sqlDataAdapter("[SMSReading]", Nothing)
            ' This test is true for one or more rows, and only the first row is read. Callers read
            ' Ary by position: index 0 is the security code, 1 the sender ID, 2 the URL and 3 the
            ' user name. Ary is appended to and not cleared, so it must be empty beforehand for
            ' those indexes to hold.
            If dssms.Tables(0).Rows.Count - 1 >= 0 Then
                Ary.Add(dssms.Tables(0).Rows(0)("SMSSecCode"))
                Ary.Add(dssms.Tables(0).Rows(0)("SenderID"))
                Ary.Add(dssms.Tables(0).Rows(0)("SMSURL"))
                Ary.Add(dssms.Tables(0).Rows(0)("SMSUserName"))
                Return True
            Else
                ErrorMsg = "Kindly Configure the SMS Settings"
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Public Function SendSMS() As Boolean
        Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function SMSSending(ByRef ErrorMsg As String, ByRef URL As String) As Boolean
        Try
            Dim myBrowserRequest As WebRequest = HttpWebRequest.Create("http://sms.busihunt.com/pushsms.php?username=SMS_USERNAME&api_password=SMS_API_PASSWORD&sender=SENDERID&to=0000000000&message=Hello")
            ' The nested Using blocks dispose the reader, then the stream, then the response. The
            ' response body is read to its end and then discarded.
            Using myBrowserResponse As WebResponse = myBrowserRequest.GetResponse()

                Using myReceiveStream As Stream = myBrowserResponse.GetResponseStream()
                    Using myStreamSearch As New StreamReader(myReceiveStream)
                        Dim myResponseData As String = myStreamSearch.ReadToEnd()
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Public Function SMSApicall(ByVal URL As String, ByVal UserName As String, ByVal Pwd As String, ByVal SenderID As String, ByVal MobileNo As String, ByVal MSG As String, ByRef ErrorMsg As String) As Boolean

        Dim myHttp As HttpWebRequest
        Dim myHttpURL As String = "" & URL & "username=" & WebUtility.UrlEncode(UserName) & "&api_password=" & WebUtility.UrlEncode(Pwd) & "&sender=" & WebUtility.UrlEncode(SenderID) & "&to=" & WebUtility.UrlEncode(MobileNo) & "&message=" & WebUtility.UrlEncode(MSG) & "&priority=11"
        ' The request is created inside the Try, so an invalid URL sets ErrorMsg instead of
        ' throwing to the caller.
        Try
            myHttp = HttpWebRequest.Create(myHttpURL)
            'Respose bit start here
            Dim QueryStringResponse As HttpWebResponse = CType(myHttp.GetResponse(), HttpWebResponse)

            Dim readStreamResponse As New StreamReader(QueryStringResponse.GetResponseStream())

            ' The body is read but not examined. True means only that GetResponse did not throw,
            ' and GetResponse throws a WebException for HTTP error statuses.
            Dim OutputMSGResponse As String = readStreamResponse.ReadToEnd()

            readStreamResponse.Close()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Public Function SMSCore(ByVal _authKey As String, ByVal _senderId As String, ByVal _sendSMSUri As String, ByVal _mobileNumber As String, ByVal SMSMessage As String, ByRef ErrorMsg As String) As Boolean

        Dim authKey As String = _authKey
        Dim message As String
        Dim mobileNumber As String = _mobileNumber
        Dim senderId As String = _senderId

        message = SMSMessage
        ' creates a new StringBuilder object because the contents can be changed
        Dim builder As New StringBuilder()
        ' The fields form an application/x-www-form-urlencoded body. WebUtility.UrlEncode turns
        ' "Hi & bye" into "Hi+%26+bye", so the message stays a single field. The route value is
        ' fixed and is not encoded.
        builder.AppendFormat("authkey={0}", WebUtility.UrlEncode(authKey))
        builder.AppendFormat("&mobiles={0}", WebUtility.UrlEncode(mobileNumber))
        builder.AppendFormat("&message={0}", WebUtility.UrlEncode(message))
        builder.AppendFormat("&sender={0}", WebUtility.UrlEncode(senderId))
        builder.AppendFormat("&route={0}", "default")

        Dim sendSMSUri As String = _sendSMSUri
        Try
            ' creates a new web request
            Dim sendSMSRequest As HttpWebRequest = CType(WebRequest.Create(sendSMSUri), HttpWebRequest)

            ' encode the message content
            Dim encoding As New System.Text.UTF8Encoding()
            Dim bytes As Byte() = encoding.GetBytes(builder.ToString())

            ' set the type method and content type of the request
            sendSMSRequest.Method = "POST"
            sendSMSRequest.ContentType = "application/x-www-form-urlencoded"
            sendSMSRequest.ContentLength = bytes.Length

            ' Send the message
            Using requestStream As Stream = sendSMSRequest.GetRequestStream()
                requestStream.Write(bytes, 0, bytes.Length)

            End Using

            ' Get the response
            Dim SMSResponse As HttpWebResponse = CType(sendSMSRequest.GetResponse(), HttpWebResponse)
            Dim reader As New StreamReader(SMSResponse.GetResponseStream())
            ' As in SMSApicall, the gateway's reply is ignored. Success here means the POST
            ' completed without an exception.
            Dim responseString As String = reader.ReadToEnd()

            reader.Close()
            SMSResponse.Close()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False

        End Try
    End Function
End Class
