' Replacement for libeveapi, the client of the game's XML API (no registry serves it). Each call
' is an HTTP GET to the API server named by the EveApiServer application setting, through the
' proxy that SetProxy set; the XML reply is read into the objects below, and an error reply or a
' failed request throws.
Namespace libeveapi
    Public Class EveApi
        Private Shared mProxy As Net.IWebProxy = Nothing

        Public Shared Function GetAccountCharacters(ByVal userID As Integer, ByVal apiKey As String) As CharacterList
            Dim list As New CharacterList
            Dim items As New List(Of CharacterList.CharacterListItem)
            For Each row As XmlElement In Rows(Fetch("account/Characters.xml.aspx", "userID=" & userID & "&apiKey=" & Uri.EscapeDataString(apiKey)))
                items.Add(New CharacterList.CharacterListItem With {
                    .Name = row.GetAttribute("name"),
                    .CharacterId = CInt(row.GetAttribute("characterID")),
                    .CorporationName = row.GetAttribute("corporationName"),
                    .CorporationId = CInt(row.GetAttribute("corporationID"))})
            Next
            list.CharacterListItems = items.ToArray()
            Return list
        End Function

        Public Shared Function GetStarbaseList(ByVal userID As Integer, ByVal characterID As Integer, ByVal apiKey As String) As StarbaseList
            Dim reply As XmlDocument = Fetch("corp/StarbaseList.xml.aspx", CorpQuery(userID, characterID, apiKey))
            Dim list As New StarbaseList
            Dim items As New List(Of StarbaseList.StarbaseListItem)
            For Each row As XmlElement In Rows(reply)
                items.Add(New StarbaseList.StarbaseListItem With {
                    .ItemId = CInt(row.GetAttribute("itemID")),
                    .TypeId = CInt(row.GetAttribute("typeID")),
                    .LocationId = CInt(row.GetAttribute("locationID")),
                    .MoonId = CInt(row.GetAttribute("moonID")),
                    .State = CType(CInt(row.GetAttribute("state")), StarbaseList.StarbaseState),
                    .StateTimestamp = ApiTime(row.GetAttribute("stateTimestamp")),
                    .OnlineTimestamp = ApiTime(row.GetAttribute("onlineTimestamp"))})
            Next
            list.CurrentTime = ApiTime(reply.SelectSingleNode("/eveapi/currentTime").InnerText)
            list.StarbaseListItems = items.ToArray()
            Return list
        End Function

        Public Shared Function GetStarbaseDetail(ByVal userID As Integer, ByVal characterID As Integer, ByVal apiKey As String, ByVal itemID As Integer) As StarbaseDetail
            Dim detail As New StarbaseDetail
            Dim items As New List(Of StarbaseDetail.FuelListItem)
            For Each row As XmlElement In Rows(Fetch("corp/StarbaseDetail.xml.aspx", CorpQuery(userID, characterID, apiKey) & "&itemID=" & itemID))
                items.Add(New StarbaseDetail.FuelListItem With {
                    .TypeId = CInt(row.GetAttribute("typeID")),
                    .Quantity = CInt(row.GetAttribute("quantity"))})
            Next
            detail.FuelList = items.ToArray()
            Return detail
        End Function

        Public Shared Sub SetProxy(ByVal host As String, ByVal port As Integer)
            mProxy = New Net.WebProxy(host, port)
        End Sub

        Public Shared Sub SetProxy(ByVal host As String, ByVal port As Integer, ByVal user As String, ByVal password As String)
            Dim proxy As New Net.WebProxy(host, port)
            proxy.Credentials = New Net.NetworkCredential(user, password)
            mProxy = proxy
        End Sub

        Public Shared Sub UnsetProxy()
            mProxy = Nothing
        End Sub

        Private Shared Function CorpQuery(ByVal userID As Integer, ByVal characterID As Integer, ByVal apiKey As String) As String
            Return "userID=" & userID & "&characterID=" & characterID & "&apiKey=" & Uri.EscapeDataString(apiKey)
        End Function

        ''' <summary>Gets one API page; an error element in the reply throws with its text.</summary>
        Private Shared Function Fetch(ByVal page As String, ByVal query As String) As XmlDocument
            Dim server As String = Configuration.ConfigurationManager.AppSettings("EveApiServer")
            Dim request As Net.HttpWebRequest = CType(Net.WebRequest.Create(server.TrimEnd("/"c) & "/" & page & "?" & query), Net.HttpWebRequest)
            request.Proxy = mProxy
            Dim reply As New XmlDocument
            Using response As Net.WebResponse = request.GetResponse()
                reply.Load(response.GetResponseStream())
            End Using
            Dim problem As XmlNode = reply.SelectSingleNode("/eveapi/error")
            If problem IsNot Nothing Then Throw New ApplicationException(problem.InnerText)
            Return reply
        End Function

        Private Shared Function Rows(ByVal reply As XmlDocument) As XmlNodeList
            Return reply.SelectNodes("/eveapi/result/rowset/row")
        End Function

        Private Shared Function ApiTime(ByVal text As String) As Date
            Return Date.ParseExact(text, "yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class CharacterList
        Public Property CharacterListItems As CharacterListItem() = New CharacterListItem() {}

        Public Class CharacterListItem
            Public Property Name As String
            Public Property CharacterId As Integer
            Public Property CorporationName As String
            Public Property CorporationId As Integer
        End Class
    End Class

    Public Class StarbaseList
        Public Property CurrentTime As Date
        Public Property StarbaseListItems As StarbaseListItem() = New StarbaseListItem() {}

        Public Enum StarbaseState
            Unanchored = 0
            Anchored = 1
            Onlining = 2
            Reinforced = 3
            Online = 4
        End Enum

        Public Class StarbaseListItem
            Public Property ItemId As Integer
            Public Property TypeId As Integer
            Public Property LocationId As Integer
            Public Property MoonId As Integer
            Public Property State As StarbaseState
            Public Property StateTimestamp As Date
            Public Property OnlineTimestamp As Date
        End Class
    End Class

    Public Class StarbaseDetail
        Public Property FuelList As FuelListItem() = New FuelListItem() {}

        Public Class FuelListItem
            Public Property TypeId As Integer
            Public Property Quantity As Integer
        End Class
    End Class
End Namespace
