' Sends a single HTTP request built from the form's controls and shows the reply. BtnSend_Click
' clears the previous result and creates the request. PrepareRequestHeaders and PrepareRequestBody
' then fill it, and the response goes to ProcessResponse, which fills the status line, the header
' list and the message text. Failures go to one of three error handlers instead. The decoded body
' and its encoding are kept in two fields that the save button and the response charset box read
' later, so both stay disabled until a response with content has been shown.
Imports System.Net
Imports System.IO
Imports System.Text

Public Class FrmMain
    ''' <summary>
    ''' Encoding used to decode the last response body; it is Nothing until a response arrives and
    ''' is reset on each send.
    ''' </summary>
    Private RespMsgEncoding As Encoding
    ''' <summary>
    ''' Decoded text of the last response body, shared by saving and by charset re-decoding.
    ''' </summary>
    Private RespMsgContent As String

    'Сохранение ответного сообщения в файл
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim MsgFile As Stream = SaveFileDialog.OpenFile()
            If IsNothing(MsgFile) = False Then
                ' The saved bytes use the encoding the response was decoded with, not the charset
                ' currently picked in the combo box.
                Dim MsgContent As Byte() = RespMsgEncoding.GetBytes(RespMsgContent)
                MsgFile.Write(MsgContent, 0, MsgContent.Length)
                MsgFile.Close()
            End If
        End If
    End Sub


    Private Sub ChkRequestMessageBody_CheckedChanged(sender As Object, e As EventArgs) Handles ChkRequestMessageBody.CheckedChanged
        Dim chk As CheckBox = DirectCast(sender, CheckBox)
        CbRequestContentType.Enabled = chk.Checked
        CbRequestCharset.Enabled = chk.Checked
        TxtRequestBody.Enabled = chk.Checked
    End Sub

    'Заголовки запроса 
    Private Sub PrepareRequestHeaders(ByRef Request As HttpWebRequest)
        With Request
            .Method = CbMethod.Text
            ' Any protocol text other than exactly HTTP/1.0 selects HTTP 1.1.
            .ProtocolVersion = IIf(CbProtocol.Text = "HTTP/1.0", HttpVersion.Version10, HttpVersion.Version11)
            .Credentials = CredentialCache.DefaultCredentials
            ' Empty Referer and UserAgent boxes leave those headers unset.
            If TxtReferer.Text.Length > 0 Then .Referer = TxtReferer.Text
            If CbUserAgent.Text.Length > 0 Then .UserAgent = CbUserAgent.Text
        End With
    End Sub

    'Сообщение
    Private Sub PrepareRequestBody(ByRef Request As HttpWebRequest)
        If ChkRequestMessageBody.Checked Then
            ' .NET strings are UTF-16, so the text is first taken as UTF-16 bytes and then
            ' converted; with no charset chosen the body is sent as UTF-16.
            Dim InternalEncoding As Encoding = Encoding.Unicode
            Dim ReqMsgEncoding As Encoding
            Dim Msg As Byte()
            Dim Stream As Stream
            If CbRequestCharset.Text.Length > 0 Then
                ReqMsgEncoding = Encoding.GetEncoding(CbRequestCharset.Text)
                Msg = Encoding.Convert(InternalEncoding, ReqMsgEncoding, InternalEncoding.GetBytes(TxtRequestBody.Text))
            Else
                Msg = InternalEncoding.GetBytes(TxtRequestBody.Text)
            End If
            If CbRequestContentType.Text.Length > 0 Then
                ' The charset is appended to the type, so application/json with utf-8 gives
                ' application/json; charset=utf-8.
                Request.ContentType = IIf(CbRequestCharset.Text.Length > 0, CbRequestContentType.Text + "; charset=" + CbRequestCharset.Text, CbRequestContentType.Text)
            End If
            ' Content length and headers must be set before GetRequestStream, because they can no
            ' longer be changed once the body stream is open.
            Request.ContentLength = Msg.Length
            Stream = Request.GetRequestStream()
            Stream.Write(Msg, 0, Msg.Length)
            Stream.Close()
        End If
    End Sub

    'Обрабатываем ответ
    Private Sub ProcessResponse(ByRef Response As HttpWebResponse)
        Dim RspStr As String
        RspStr = IIf(Response.ProtocolVersion = HttpVersion.Version10, "HTTP/1.0", "HTTP/1.1")
        RspStr = RspStr & " [" & Response.Method & "]: " & Response.StatusCode & " - " & Response.StatusDescription
        SlResponse.Text = RspStr
        ProcessResponseHeaders(Response)
        ProcessResponseMessage(Response)
        TabMain.SelectedTab = TabPgResponse
    End Sub

    'Загрузка заголовков ответа в ListView 
    Private Sub ProcessResponseHeaders(ByRef Response As HttpWebResponse)
        For idx As Integer = 0 To Response.Headers.Count - 1
            ' Keys and Item share the same index, so each row pairs a header name with its value.
            Dim listItem As New ListViewItem(Response.Headers.Keys(idx))
            listItem.SubItems.Add(Response.Headers.Item(idx))
            LvResponseHeaders.Items.Add(listItem)
        Next idx
    End Sub

    'Обновляем отображаемое сообщение
    Private Sub ProcessResponseMessage(ByRef Response As HttpWebResponse)
        ' Without a charset in the response, UTF-8 is assumed.
        If Not String.IsNullOrEmpty(Response.CharacterSet) Then
            CbResponseCharset.Text = Response.CharacterSet
            RespMsgEncoding = Encoding.GetEncoding(Response.CharacterSet)
        Else
            RespMsgEncoding = Encoding.UTF8
        End If
        Dim stream As Stream = Response.GetResponseStream()
        Dim reader As New StreamReader(stream, RespMsgEncoding)
        RespMsgContent = reader.ReadToEnd()
        TxtResponseMessage.Text = RespMsgContent
        reader.Close()
        stream.Close()
        ' An empty body leaves saving and re-decoding disabled.
        CbResponseCharset.Enabled = RespMsgContent.Length > 0
        btnSave.Enabled = RespMsgContent.Length > 0
    End Sub

    Private Sub ProcessResponseError(ByVal Excpt As WebException)
        Dim ErrorText As String
        ' ProtocolError means the server did reply, but with a failure status. That response is
        ' carried by the exception and closed here, because ResponseLink in the caller stays
        ' Nothing in this case.
        If Excpt.Status = WebExceptionStatus.ProtocolError Then
            Dim ResponseErr As HttpWebResponse = DirectCast(Excpt.Response, HttpWebResponse)
            ErrorText = ResponseErr.StatusCode & ": " & ResponseErr.StatusDescription
            ResponseErr.Close()
        Else
            ErrorText = Excpt.Message
        End If
        SlResponse.Text = ErrorText
    End Sub

    Private Sub ProcessURLError(ByRef Excpt As UriFormatException)
        SlResponse.Text = Excpt.Message
        TxtURL.Focus()
        TxtURL.SelectAll()
    End Sub

    Private Sub ProcessError(ByRef Excpt As Exception)
        SlResponse.Text = Excpt.Message
        TxtURL.Focus()
        TxtURL.SelectAll()
    End Sub

    Private Sub ProcessTimeValues(ByVal Start As DateTime, ByVal Finish As DateTime)
        Dim DiffInterval As Integer
        ' A tick is 100 ns, so multiplying by 0.0001 gives whole milliseconds, truncated; for
        ' example, 25,000,000 ticks show as 2500.
        DiffInterval = Int((Finish.Ticks - Start.Ticks) * 0.0001)
        SlTimeValue.Text = DiffInterval.ToString()
    End Sub

    Private Sub BtnSend_Click(sender As Object, e As EventArgs) Handles BtnSend.Click
        Dim ResponseLink As HttpWebResponse = Nothing
        Dim CallStartAt As New DateTime()
        Dim CallFinishAt As New DateTime()
        'Очищение UI элементов от прошлых данных
        RespMsgEncoding = Nothing
        RespMsgContent = Nothing
        LvResponseHeaders.Items.Clear()
        CbResponseCharset.Text = ""
        TxtResponseMessage.Clear()
        CbResponseCharset.Enabled = False
        btnSave.Enabled = False
        SlResponse.Text = "Please wait..."
        SlTimeValue.Text = "0"
        ' The request below blocks the UI thread, so the status bar is repainted now to show the
        ' wait text.
        StatusMain.Refresh()
        CallStartAt = DateTime.Now
        CallFinishAt = CallStartAt
        Try
            Dim RequestLink As HttpWebRequest = DirectCast(WebRequest.Create(TxtURL.Text), HttpWebRequest)
            PrepareRequestHeaders(RequestLink)
            PrepareRequestBody(RequestLink)
            ' Restarting the clock here excludes URL parsing and the body upload, so the time
            ' covers GetResponse only. If an error occurs earlier, the interval starts before
            ' WebRequest.Create.
            CallStartAt = DateTime.Now
            ResponseLink = DirectCast(RequestLink.GetResponse(), HttpWebResponse)
            CallFinishAt = DateTime.Now
            ProcessResponse(ResponseLink)
        Catch Excpt As WebException
            CallFinishAt = DateTime.Now
            ProcessResponseError(Excpt)
        Catch Excpt As UriFormatException
            CallFinishAt = DateTime.Now
            Me.ProcessURLError(Excpt)
        Catch Excpt As Exception
            CallFinishAt = DateTime.Now
            Me.ProcessError(Excpt)
        Finally
            ' The response is closed on every path, and the elapsed time is shown even after an
            ' error.
            If IsNothing(ResponseLink) = False Then ResponseLink.Close()
            ProcessTimeValues(CallStartAt, CallFinishAt)
        End Try
    End Sub

    Private Sub CbResponseCharset_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbResponseCharset.SelectedIndexChanged
        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        ' VB's And does not short-circuit, so Length is read only in the nested If, after the
        ' Nothing checks. The focus test limits re-decoding to changes made while the user is in
        ' the box.
        If cmb.Focused And IsNothing(RespMsgEncoding) = False And IsNothing(RespMsgContent) = False Then
            If RespMsgContent.Length > 0 Then
                Dim CurrentEncoding As Encoding = Encoding.GetEncoding(cmb.Text)
                ' The byte form is rebuilt by encoding the stored text back with the response
                ' encoding, then decoded with the chosen charset.
                Dim RespMsgBytes As Byte() = RespMsgEncoding.GetBytes(RespMsgContent)
                TxtResponseMessage.Text = CurrentEncoding.GetString(RespMsgBytes)
            End If
        End If
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim AppTitle As String
        ' Falls back to the assembly file name when no title is set.
        If My.Application.Info.Title <> "" Then
            AppTitle = My.Application.Info.Title
        Else
            AppTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = AppTitle
    End Sub

    Private Sub MnuMainFileExit_Click(sender As Object, e As EventArgs) Handles MnuMainFileExit.Click
        Me.Close()
    End Sub

    Private Sub MnuMainHelpAbout_Click(sender As Object, e As EventArgs) Handles MnuMainHelpAbout.Click
        AboutBox.ShowDialog()
    End Sub
End Class
