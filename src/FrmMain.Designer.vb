<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MnuMain = New System.Windows.Forms.MenuStrip()
        Me.MnuMainFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMainFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMainHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMainHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusMain = New System.Windows.Forms.StatusStrip()
        Me.SlTimeValue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SlTimeLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SlResponse = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabMain = New System.Windows.Forms.TabControl()
        Me.TabPgRequest = New System.Windows.Forms.TabPage()
        Me.GbRequestBody = New System.Windows.Forms.GroupBox()
        Me.TxtRequestBody = New System.Windows.Forms.TextBox()
        Me.CbRequestCharset = New System.Windows.Forms.ComboBox()
        Me.LblRequestBodyCharset = New System.Windows.Forms.Label()
        Me.CbRequestContentType = New System.Windows.Forms.ComboBox()
        Me.LblContentType = New System.Windows.Forms.Label()
        Me.ChkRequestMessageBody = New System.Windows.Forms.CheckBox()
        Me.GbRequestHeaders = New System.Windows.Forms.GroupBox()
        Me.TxtReferer = New System.Windows.Forms.TextBox()
        Me.LblReferer = New System.Windows.Forms.Label()
        Me.CbUserAgent = New System.Windows.Forms.ComboBox()
        Me.LblUserAgent = New System.Windows.Forms.Label()
        Me.TxtURL = New System.Windows.Forms.TextBox()
        Me.LblURL = New System.Windows.Forms.Label()
        Me.CbProtocol = New System.Windows.Forms.ComboBox()
        Me.LblProtocol = New System.Windows.Forms.Label()
        Me.LblMethod = New System.Windows.Forms.Label()
        Me.CbMethod = New System.Windows.Forms.ComboBox()
        Me.BtnSend = New System.Windows.Forms.Button()
        Me.TabPgResponse = New System.Windows.Forms.TabPage()
        Me.SplitResponse = New System.Windows.Forms.SplitContainer()
        Me.LvResponseHeaders = New System.Windows.Forms.ListView()
        Me.ChHdrName = New System.Windows.Forms.ColumnHeader()
        Me.ChHdrValue = New System.Windows.Forms.ColumnHeader()
        Me.GbResponseBody = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.CbResponseCharset = New System.Windows.Forms.ComboBox()
        Me.LblResponseBodyCharset = New System.Windows.Forms.Label()
        Me.TxtResponseMessage = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.MnuMain.SuspendLayout()
        Me.StatusMain.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabPgRequest.SuspendLayout()
        Me.GbRequestBody.SuspendLayout()
        Me.GbRequestHeaders.SuspendLayout()
        Me.TabPgResponse.SuspendLayout()
        Me.SplitResponse.Panel1.SuspendLayout()
        Me.SplitResponse.Panel2.SuspendLayout()
        Me.SplitResponse.SuspendLayout()
        Me.GbResponseBody.SuspendLayout()
        Me.SuspendLayout()
        '
        'MnuMain
        '
        Me.MnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMainFile, Me.MnuMainHelp})
        Me.MnuMain.Location = New System.Drawing.Point(0, 0)
        Me.MnuMain.Name = "MnuMain"
        Me.MnuMain.Size = New System.Drawing.Size(404, 24)
        Me.MnuMain.TabIndex = 0
        Me.MnuMain.Text = "MnuMain"
        '
        'MnuMainFile
        '
        Me.MnuMainFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMainFileExit})
        Me.MnuMainFile.Name = "MnuMainFile"
        Me.MnuMainFile.Size = New System.Drawing.Size(37, 20)
        Me.MnuMainFile.Text = "&File"
        '
        'MnuMainFileExit
        '
        Me.MnuMainFileExit.Name = "MnuMainFileExit"
        Me.MnuMainFileExit.ShortcutKeyDisplayString = "Alt+F4"
        Me.MnuMainFileExit.Size = New System.Drawing.Size(134, 22)
        Me.MnuMainFileExit.Text = "E&xit"
        '
        'MnuMainHelp
        '
        Me.MnuMainHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMainHelpAbout})
        Me.MnuMainHelp.Name = "MnuMainHelp"
        Me.MnuMainHelp.Size = New System.Drawing.Size(44, 20)
        Me.MnuMainHelp.Text = "&Help"
        '
        'MnuMainHelpAbout
        '
        Me.MnuMainHelpAbout.Name = "MnuMainHelpAbout"
        Me.MnuMainHelpAbout.Size = New System.Drawing.Size(107, 22)
        Me.MnuMainHelpAbout.Text = "About"
        '
        'StatusMain
        '
        Me.StatusMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SlTimeValue, Me.SlTimeLabel, Me.SlResponse})
        Me.StatusMain.Location = New System.Drawing.Point(0, 378)
        Me.StatusMain.Name = "StatusMain"
        Me.StatusMain.Size = New System.Drawing.Size(404, 24)
        Me.StatusMain.TabIndex = 1
        Me.StatusMain.Text = "StatusMain"
        '
        'SlTimeValue
        '
        Me.SlTimeValue.AutoSize = False
        Me.SlTimeValue.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.SlTimeValue.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.SlTimeValue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SlTimeValue.Name = "SlTimeValue"
        Me.SlTimeValue.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.SlTimeValue.Size = New System.Drawing.Size(50, 19)
        Me.SlTimeValue.Text = "0"
        Me.SlTimeValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SlTimeLabel
        '
        Me.SlTimeLabel.Name = "SlTimeLabel"
        Me.SlTimeLabel.Size = New System.Drawing.Size(82, 19)
        Me.SlTimeLabel.Text = "ms, Response:"
        '
        'SlResponse
        '
        Me.SlResponse.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.SlResponse.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.SlResponse.Name = "SlResponse"
        Me.SlResponse.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.SlResponse.Size = New System.Drawing.Size(257, 19)
        Me.SlResponse.Spring = True
        Me.SlResponse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabMain
        '
        Me.TabMain.Controls.Add(Me.TabPgRequest)
        Me.TabMain.Controls.Add(Me.TabPgResponse)
        Me.TabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMain.Location = New System.Drawing.Point(0, 24)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.SelectedIndex = 0
        Me.TabMain.Size = New System.Drawing.Size(404, 354)
        Me.TabMain.TabIndex = 2
        '
        'TabPgRequest
        '
        Me.TabPgRequest.BackColor = System.Drawing.SystemColors.Window
        Me.TabPgRequest.Controls.Add(Me.GbRequestBody)
        Me.TabPgRequest.Controls.Add(Me.GbRequestHeaders)
        Me.TabPgRequest.Controls.Add(Me.TxtURL)
        Me.TabPgRequest.Controls.Add(Me.LblURL)
        Me.TabPgRequest.Controls.Add(Me.CbProtocol)
        Me.TabPgRequest.Controls.Add(Me.LblProtocol)
        Me.TabPgRequest.Controls.Add(Me.LblMethod)
        Me.TabPgRequest.Controls.Add(Me.CbMethod)
        Me.TabPgRequest.Controls.Add(Me.BtnSend)
        Me.TabPgRequest.Location = New System.Drawing.Point(4, 22)
        Me.TabPgRequest.Name = "TabPgRequest"
        Me.TabPgRequest.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPgRequest.Size = New System.Drawing.Size(396, 328)
        Me.TabPgRequest.TabIndex = 0
        Me.TabPgRequest.Text = "Request"
        '
        'GbRequestBody
        '
        Me.GbRequestBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbRequestBody.Controls.Add(Me.TxtRequestBody)
        Me.GbRequestBody.Controls.Add(Me.CbRequestCharset)
        Me.GbRequestBody.Controls.Add(Me.LblRequestBodyCharset)
        Me.GbRequestBody.Controls.Add(Me.CbRequestContentType)
        Me.GbRequestBody.Controls.Add(Me.LblContentType)
        Me.GbRequestBody.Controls.Add(Me.ChkRequestMessageBody)
        Me.GbRequestBody.Location = New System.Drawing.Point(9, 128)
        Me.GbRequestBody.Name = "GbRequestBody"
        Me.GbRequestBody.Size = New System.Drawing.Size(379, 165)
        Me.GbRequestBody.TabIndex = 8
        Me.GbRequestBody.TabStop = False
        '
        'TxtRequestBody
        '
        Me.TxtRequestBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRequestBody.Enabled = False
        Me.TxtRequestBody.Location = New System.Drawing.Point(9, 44)
        Me.TxtRequestBody.Multiline = True
        Me.TxtRequestBody.Name = "TxtRequestBody"
        Me.TxtRequestBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRequestBody.Size = New System.Drawing.Size(363, 115)
        Me.TxtRequestBody.TabIndex = 13
        '
        'CbRequestCharset
        '
        Me.CbRequestCharset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbRequestCharset.Enabled = False
        Me.CbRequestCharset.FormattingEnabled = True
        Me.CbRequestCharset.Items.AddRange(New Object() {"utf-8", "windows-1251", "koi8r", "cp866", "iso-8859-1"})
        Me.CbRequestCharset.Location = New System.Drawing.Point(284, 17)
        Me.CbRequestCharset.Name = "CbRequestCharset"
        Me.CbRequestCharset.Size = New System.Drawing.Size(89, 21)
        Me.CbRequestCharset.TabIndex = 12
        '
        'LblRequestBodyCharset
        '
        Me.LblRequestBodyCharset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRequestBodyCharset.AutoSize = True
        Me.LblRequestBodyCharset.Location = New System.Drawing.Point(239, 20)
        Me.LblRequestBodyCharset.Name = "LblRequestBodyCharset"
        Me.LblRequestBodyCharset.Size = New System.Drawing.Size(46, 13)
        Me.LblRequestBodyCharset.TabIndex = 11
        Me.LblRequestBodyCharset.Text = "Charset:"
        '
        'CbRequestContentType
        '
        Me.CbRequestContentType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbRequestContentType.Enabled = False
        Me.CbRequestContentType.FormattingEnabled = True
        Me.CbRequestContentType.Items.AddRange(New Object() {"application/x-www-form-urlencoded"})
        Me.CbRequestContentType.Location = New System.Drawing.Point(86, 17)
        Me.CbRequestContentType.Name = "CbRequestContentType"
        Me.CbRequestContentType.Size = New System.Drawing.Size(147, 21)
        Me.CbRequestContentType.TabIndex = 10
        '
        'LblContentType
        '
        Me.LblContentType.AutoSize = True
        Me.LblContentType.Location = New System.Drawing.Point(6, 20)
        Me.LblContentType.Name = "LblContentType"
        Me.LblContentType.Size = New System.Drawing.Size(74, 13)
        Me.LblContentType.TabIndex = 9
        Me.LblContentType.Text = "Content-Type:"
        '
        'ChkRequestMessageBody
        '
        Me.ChkRequestMessageBody.AutoSize = True
        Me.ChkRequestMessageBody.Location = New System.Drawing.Point(9, 0)
        Me.ChkRequestMessageBody.Name = "ChkRequestMessageBody"
        Me.ChkRequestMessageBody.Size = New System.Drawing.Size(95, 17)
        Me.ChkRequestMessageBody.TabIndex = 7
        Me.ChkRequestMessageBody.Text = "Message body"
        Me.ChkRequestMessageBody.UseVisualStyleBackColor = True
        '
        'GbRequestHeaders
        '
        Me.GbRequestHeaders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbRequestHeaders.Controls.Add(Me.TxtReferer)
        Me.GbRequestHeaders.Controls.Add(Me.LblReferer)
        Me.GbRequestHeaders.Controls.Add(Me.CbUserAgent)
        Me.GbRequestHeaders.Controls.Add(Me.LblUserAgent)
        Me.GbRequestHeaders.Location = New System.Drawing.Point(9, 46)
        Me.GbRequestHeaders.Name = "GbRequestHeaders"
        Me.GbRequestHeaders.Size = New System.Drawing.Size(379, 76)
        Me.GbRequestHeaders.TabIndex = 6
        Me.GbRequestHeaders.TabStop = False
        Me.GbRequestHeaders.Text = "Headers (optional)"
        '
        'TxtReferer
        '
        Me.TxtReferer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtReferer.Location = New System.Drawing.Point(75, 48)
        Me.TxtReferer.Name = "TxtReferer"
        Me.TxtReferer.Size = New System.Drawing.Size(298, 20)
        Me.TxtReferer.TabIndex = 3
        '
        'LblReferer
        '
        Me.LblReferer.AutoSize = True
        Me.LblReferer.Location = New System.Drawing.Point(6, 51)
        Me.LblReferer.Name = "LblReferer"
        Me.LblReferer.Size = New System.Drawing.Size(45, 13)
        Me.LblReferer.TabIndex = 2
        Me.LblReferer.Text = "Referer:"
        '
        'CbUserAgent
        '
        Me.CbUserAgent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbUserAgent.FormattingEnabled = True
        Me.CbUserAgent.Items.AddRange(New Object() {"Mozilla/5.0 (Windows NT 6.1) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/42.0.2311.152 Safari/537.36 OPR/29.0.1795.60 (Edition Yx) ", "Mozilla/5.0 (Windows NT 6.1; Trident/7.0; rv:11.0) like Gecko", "Mozilla/5.0 (Windows NT 6.1) AppleWebKit/534.57.2 (KHTML, like Gecko) Version/5.1.7 Safari/534.57.2", "Mozilla/5.0 (Windows NT 6.1; rv:35.0) Gecko/20100101 Firefox/35.0"})
        Me.CbUserAgent.Location = New System.Drawing.Point(75, 21)
        Me.CbUserAgent.Name = "CbUserAgent"
        Me.CbUserAgent.Size = New System.Drawing.Size(298, 21)
        Me.CbUserAgent.TabIndex = 1
        '
        'LblUserAgent
        '
        Me.LblUserAgent.AutoSize = True
        Me.LblUserAgent.Location = New System.Drawing.Point(6, 24)
        Me.LblUserAgent.Name = "LblUserAgent"
        Me.LblUserAgent.Size = New System.Drawing.Size(63, 13)
        Me.LblUserAgent.TabIndex = 0
        Me.LblUserAgent.Text = "User-Agent:"
        '
        'TxtURL
        '
        Me.TxtURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtURL.Location = New System.Drawing.Point(110, 19)
        Me.TxtURL.Name = "TxtURL"
        Me.TxtURL.Size = New System.Drawing.Size(174, 20)
        Me.TxtURL.TabIndex = 3
        Me.TxtURL.Text = "http://localhost:8080"
        '
        'LblURL
        '
        Me.LblURL.AutoSize = True
        Me.LblURL.Location = New System.Drawing.Point(107, 3)
        Me.LblURL.Name = "LblURL"
        Me.LblURL.Size = New System.Drawing.Size(60, 13)
        Me.LblURL.TabIndex = 2
        Me.LblURL.Text = "URL (URI):"
        '
        'CbProtocol
        '
        Me.CbProtocol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbProtocol.FormattingEnabled = True
        Me.CbProtocol.Items.AddRange(New Object() {"HTTP/1.1", "HTTP/1.0"})
        Me.CbProtocol.Location = New System.Drawing.Point(293, 19)
        Me.CbProtocol.Name = "CbProtocol"
        Me.CbProtocol.Size = New System.Drawing.Size(95, 21)
        Me.CbProtocol.TabIndex = 5
        Me.CbProtocol.Text = "HTTP/1.1"
        '
        'LblProtocol
        '
        Me.LblProtocol.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProtocol.AutoSize = True
        Me.LblProtocol.Location = New System.Drawing.Point(290, 3)
        Me.LblProtocol.Name = "LblProtocol"
        Me.LblProtocol.Size = New System.Drawing.Size(49, 13)
        Me.LblProtocol.TabIndex = 4
        Me.LblProtocol.Text = "Protocol:"
        '
        'LblMethod
        '
        Me.LblMethod.AutoSize = True
        Me.LblMethod.Location = New System.Drawing.Point(6, 3)
        Me.LblMethod.Name = "LblMethod"
        Me.LblMethod.Size = New System.Drawing.Size(46, 13)
        Me.LblMethod.TabIndex = 0
        Me.LblMethod.Text = "Method:"
        '
        'CbMethod
        '
        Me.CbMethod.FormattingEnabled = True
        Me.CbMethod.Items.AddRange(New Object() {"GET", "POST", "PUT", "DELETE", "HEAD", "OPTIONS", "TRACE", "CONNECT"})
        Me.CbMethod.Location = New System.Drawing.Point(9, 19)
        Me.CbMethod.Name = "CbMethod"
        Me.CbMethod.Size = New System.Drawing.Size(95, 21)
        Me.CbMethod.TabIndex = 1
        Me.CbMethod.Text = "GET"
        '
        'BtnSend
        '
        Me.BtnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSend.Location = New System.Drawing.Point(313, 299)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(75, 23)
        Me.BtnSend.TabIndex = 14
        Me.BtnSend.Text = "&Send"
        Me.BtnSend.UseVisualStyleBackColor = True
        '
        'TabPgResponse
        '
        Me.TabPgResponse.BackColor = System.Drawing.SystemColors.Window
        Me.TabPgResponse.Controls.Add(Me.SplitResponse)
        Me.TabPgResponse.Location = New System.Drawing.Point(4, 22)
        Me.TabPgResponse.Name = "TabPgResponse"
        Me.TabPgResponse.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPgResponse.Size = New System.Drawing.Size(396, 328)
        Me.TabPgResponse.TabIndex = 1
        Me.TabPgResponse.Text = "Response"
        '
        'SplitResponse
        '
        Me.SplitResponse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitResponse.Location = New System.Drawing.Point(3, 3)
        Me.SplitResponse.Name = "SplitResponse"
        Me.SplitResponse.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitResponse.Panel1
        '
        Me.SplitResponse.Panel1.Controls.Add(Me.LvResponseHeaders)
        '
        'SplitResponse.Panel2
        '
        Me.SplitResponse.Panel2.Controls.Add(Me.GbResponseBody)
        Me.SplitResponse.Size = New System.Drawing.Size(390, 322)
        Me.SplitResponse.SplitterDistance = 96
        Me.SplitResponse.TabIndex = 0
        '
        'LvResponseHeaders
        '
        Me.LvResponseHeaders.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ChHdrName, Me.ChHdrValue})
        Me.LvResponseHeaders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvResponseHeaders.Location = New System.Drawing.Point(0, 0)
        Me.LvResponseHeaders.Name = "LvResponseHeaders"
        Me.LvResponseHeaders.Size = New System.Drawing.Size(390, 96)
        Me.LvResponseHeaders.TabIndex = 0
        Me.LvResponseHeaders.UseCompatibleStateImageBehavior = False
        Me.LvResponseHeaders.View = System.Windows.Forms.View.Details
        '
        'ChHdrName
        '
        Me.ChHdrName.Text = "Header"
        Me.ChHdrName.Width = 108
        '
        'ChHdrValue
        '
        Me.ChHdrValue.Text = "Value"
        Me.ChHdrValue.Width = 278
        '
        'GbResponseBody
        '
        Me.GbResponseBody.Controls.Add(Me.btnSave)
        Me.GbResponseBody.Controls.Add(Me.CbResponseCharset)
        Me.GbResponseBody.Controls.Add(Me.LblResponseBodyCharset)
        Me.GbResponseBody.Controls.Add(Me.TxtResponseMessage)
        Me.GbResponseBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbResponseBody.Location = New System.Drawing.Point(0, 0)
        Me.GbResponseBody.Name = "GbResponseBody"
        Me.GbResponseBody.Size = New System.Drawing.Size(390, 222)
        Me.GbResponseBody.TabIndex = 0
        Me.GbResponseBody.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(309, 11)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save as..."
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'CbResponseCharset
        '
        Me.CbResponseCharset.Enabled = False
        Me.CbResponseCharset.FormattingEnabled = True
        Me.CbResponseCharset.Items.AddRange(New Object() {"utf-8", "windows-1251", "koi8r", "cp866", "iso-8859-1"})
        Me.CbResponseCharset.Location = New System.Drawing.Point(58, 13)
        Me.CbResponseCharset.Name = "CbResponseCharset"
        Me.CbResponseCharset.Size = New System.Drawing.Size(121, 21)
        Me.CbResponseCharset.TabIndex = 1
        '
        'LblResponseBodyCharset
        '
        Me.LblResponseBodyCharset.AutoSize = True
        Me.LblResponseBodyCharset.Location = New System.Drawing.Point(6, 16)
        Me.LblResponseBodyCharset.Name = "LblResponseBodyCharset"
        Me.LblResponseBodyCharset.Size = New System.Drawing.Size(46, 13)
        Me.LblResponseBodyCharset.TabIndex = 0
        Me.LblResponseBodyCharset.Text = "Charset:"
        '
        'TxtResponseMessage
        '
        Me.TxtResponseMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtResponseMessage.Location = New System.Drawing.Point(6, 40)
        Me.TxtResponseMessage.Multiline = True
        Me.TxtResponseMessage.Name = "TxtResponseMessage"
        Me.TxtResponseMessage.ReadOnly = True
        Me.TxtResponseMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtResponseMessage.Size = New System.Drawing.Size(378, 176)
        Me.TxtResponseMessage.TabIndex = 3
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Message files (*.msg)|*.msg|All files (*.*)|*.*"
        Me.SaveFileDialog.FilterIndex = 2
        Me.SaveFileDialog.RestoreDirectory = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 402)
        Me.Controls.Add(Me.TabMain)
        Me.Controls.Add(Me.StatusMain)
        Me.Controls.Add(Me.MnuMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MnuMain
        Me.MinimumSize = New System.Drawing.Size(320, 400)
        Me.Name = "FrmMain"
        Me.Text = "IA REST test"
        Me.MnuMain.ResumeLayout(false)
        Me.MnuMain.PerformLayout
        Me.StatusMain.ResumeLayout(false)
        Me.StatusMain.PerformLayout
        Me.TabMain.ResumeLayout(false)
        Me.TabPgRequest.ResumeLayout(false)
        Me.TabPgRequest.PerformLayout
        Me.GbRequestBody.ResumeLayout(false)
        Me.GbRequestBody.PerformLayout
        Me.GbRequestHeaders.ResumeLayout(false)
        Me.GbRequestHeaders.PerformLayout
        Me.TabPgResponse.ResumeLayout(false)
        Me.SplitResponse.Panel1.ResumeLayout(false)
        Me.SplitResponse.Panel2.ResumeLayout(false)
        Me.SplitResponse.ResumeLayout(false)
        Me.GbResponseBody.ResumeLayout(false)
        Me.GbResponseBody.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents MnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuMainFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMainFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusMain As System.Windows.Forms.StatusStrip
    Friend WithEvents TabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPgRequest As System.Windows.Forms.TabPage
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents TabPgResponse As System.Windows.Forms.TabPage
    Friend WithEvents CbMethod As System.Windows.Forms.ComboBox
    Friend WithEvents LblMethod As System.Windows.Forms.Label
    Friend WithEvents LblProtocol As System.Windows.Forms.Label
    Friend WithEvents LblURL As System.Windows.Forms.Label
    Friend WithEvents TxtURL As System.Windows.Forms.TextBox
    Friend WithEvents CbProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents MnuMainHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMainHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitResponse As System.Windows.Forms.SplitContainer
    Friend WithEvents LvResponseHeaders As System.Windows.Forms.ListView
    Friend WithEvents ChHdrName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ChHdrValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents SlTimeValue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SlTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SlResponse As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GbRequestBody As System.Windows.Forms.GroupBox
    Friend WithEvents TxtRequestBody As System.Windows.Forms.TextBox
    Friend WithEvents CbRequestCharset As System.Windows.Forms.ComboBox
    Friend WithEvents LblRequestBodyCharset As System.Windows.Forms.Label
    Friend WithEvents CbRequestContentType As System.Windows.Forms.ComboBox
    Friend WithEvents LblContentType As System.Windows.Forms.Label
    Friend WithEvents ChkRequestMessageBody As System.Windows.Forms.CheckBox
    Friend WithEvents GbRequestHeaders As System.Windows.Forms.GroupBox
    Friend WithEvents TxtReferer As System.Windows.Forms.TextBox
    Friend WithEvents LblReferer As System.Windows.Forms.Label
    Friend WithEvents CbUserAgent As System.Windows.Forms.ComboBox
    Friend WithEvents LblUserAgent As System.Windows.Forms.Label
    Friend WithEvents GbResponseBody As System.Windows.Forms.GroupBox
    Friend WithEvents CbResponseCharset As System.Windows.Forms.ComboBox
    Friend WithEvents TxtResponseMessage As System.Windows.Forms.TextBox
    Friend WithEvents LblResponseBodyCharset As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
End Class
