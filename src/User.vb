''' <summary>
''' The logged-in user, as read from the profile XML and the Web API.
''' </summary>
Public Module User
    Public SteamName As String
    Public SteamID As String
    Public MemberSince As String
    Public OnlineState As String
    Public RealName As String
    Public AvatarPath As String
End Module
