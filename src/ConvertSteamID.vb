Public Module ConvertSteamID
    ''' <summary>The profile XML from steamcommunity.com/id/NAME/?xml=1.</summary>
    Public SteamADVWebString As String
    ''' <summary>The GetPlayerSummaries XML from the Web API.</summary>
    Public SteamSMPWebString As String

    ''' <summary>
    ''' The text of the first element named tag, in SteamSMPWebString when fromSummaries is True,
    ''' else in SteamADVWebString; "" when there is no such element.
    ''' </summary>
    Public Function XMLToData(tag As String, fromSummaries As Boolean) As String
        Dim doc As New XmlDocument
        doc.LoadXml(If(fromSummaries, SteamSMPWebString, SteamADVWebString))
        Dim node As XmlNode = doc.GetElementsByTagName(tag).Item(0)
        Return If(node Is Nothing, "", node.InnerText)
    End Function
End Module
