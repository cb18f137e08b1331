' Plain stand-in for the game's API server (a game's server is not to be had here). It listens on
' 127.0.0.1 at the port given as its argument and answers the three pages My POS asks for, in the
' API's XML form, from the account, characters, towers and fuel in corporation.xml beside it. A
' wrong user ID or API key, or a character not on the account, gets an error reply.
Module EveApiServer
    Private ReadOnly Account As New XmlDocument

    Sub Main(ByVal args() As String)
        Account.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "corporation.xml"))
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Listening on port " & args(0))
        Do
            Dim context As Net.HttpListenerContext = listener.GetContext()
            Dim reply() As Byte = Text.Encoding.UTF8.GetBytes(Answer(context.Request.Url.AbsolutePath.ToLowerInvariant(), context.Request.QueryString))
            context.Response.ContentType = "text/xml"
            context.Response.OutputStream.Write(reply, 0, reply.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(ByVal page As String, ByVal query As Collections.Specialized.NameValueCollection) As String
        Dim root As XmlElement = Account.DocumentElement
        If query("userID") <> root.GetAttribute("userID") OrElse query("apiKey") <> root.GetAttribute("apiKey") Then
            Return Envelope("<error code=""203"">Authentication failure.</error>")
        End If
        If page = "/account/characters.xml.aspx" Then
            Return Rows("characters", "name,characterID,corporationName,corporationID", root.SelectNodes("character"))
        End If
        If Find(root.SelectNodes("character"), "characterID", query("characterID")) Is Nothing Then
            Return Envelope("<error code=""105"">Invalid characterID.</error>")
        End If
        Select Case page
            Case "/corp/starbaselist.xml.aspx"
                Return Rows("starbases", "itemID,typeID,locationID,moonID,state,stateTimestamp,onlineTimestamp", root.SelectNodes("starbase"))
            Case "/corp/starbasedetail.xml.aspx"
                Dim tower As XmlElement = Find(root.SelectNodes("starbase"), "itemID", query("itemID"))
                If tower Is Nothing Then Return Envelope("<error code=""114"">Invalid itemID provided.</error>")
                Return Rows("fuel", "typeID,quantity", tower.SelectNodes("fuel"))
        End Select
        Return Envelope("<error code=""0"">Unknown page " & Security.SecurityElement.Escape(page) & ".</error>")
    End Function

    Private Function Find(ByVal nodes As XmlNodeList, ByVal attribute As String, ByVal value As String) As XmlElement
        For Each node As XmlElement In nodes
            If node.GetAttribute(attribute) = value Then Return node
        Next
        Return Nothing
    End Function

    ''' <summary>A result rowset holding the given columns of each node.</summary>
    Private Function Rows(ByVal name As String, ByVal columns As String, ByVal nodes As XmlNodeList) As String
        Dim body As New Text.StringBuilder("<result><rowset name=""" & name & """ columns=""" & columns & """>")
        For Each node As XmlElement In nodes
            body.Append("<row")
            For Each column As String In columns.Split(","c)
                body.Append(" " & column & "=""" & Security.SecurityElement.Escape(node.GetAttribute(column)) & """")
            Next
            body.Append(" />")
        Next
        Return Envelope(body.Append("</rowset></result>").ToString)
    End Function

    Private Function Envelope(ByVal body As String) As String
        Dim now As Date = Date.UtcNow
        Return "<?xml version=""1.0"" encoding=""UTF-8""?><eveapi version=""2""><currentTime>" & now.ToString("yyyy-MM-dd HH:mm:ss") & "</currentTime>" &
               body & "<cachedUntil>" & now.AddHours(6).ToString("yyyy-MM-dd HH:mm:ss") & "</cachedUntil></eveapi>"
    End Function
End Module
