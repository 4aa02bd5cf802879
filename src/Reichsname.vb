''' <summary>
''' Gives display names for realms as public instance fields and maps spelling variants of realm
''' names to one canonical name. ReichsnamenHelper fills a shared table of lowercase aliases the
''' first time GetReichsname finds it empty. GetReichsname lowercases its input and looks it up
''' there. For example, "Avalon" becomes "avalon" and returns "Avallon", while an unlisted name
''' comes back unchanged with its original casing. A null input throws at ToLower.
''' </summary>
Public Class Reiche
    Public Theostelos As String = "Theostelos"
    Public Yaromo As String = "Yaromo"
    Public Ohar As String = "Ohar"
    Public Northeim As String = "Norheim"
    Public Avallon As String = "Avallon"
    Public VirVachhal As String = "U.V.A."
    Public Variedat As String = "Oernsgard"
    Public Eoganachta As String = "Eoganachta"
    Public Helborn As String = "Helborn"
    Public Pirat As String = "PPP"
    Public Spielleitung As String = "Spielleitung"
End Class

Public Class ReichsnamenHelper
    Private Shared m_alias As Dictionary(Of String, String) = New Dictionary(Of String, String)()

    Public Shared Sub Init()
        m_alias.Add("kein reich", "Kein Reich")
        m_alias.Add("theostelos", "Theostelos")
        m_alias.Add("yaromo", "Yaromo")
        m_alias.Add("oernsgard", "Oernsgard")
        m_alias.Add("djabalar", "Oernsgard")
        m_alias.Add("usa", "Oernsgard")
        m_alias.Add("variedat", "Oernsgard")
        m_alias.Add("virvachhal", "UVA")
        m_alias.Add("u.v.a.", "UVA")
        m_alias.Add("uva.", "UVA")
        m_alias.Add("avallon", "Avallon")
        m_alias.Add("avalon", "Avallon")
        m_alias.Add("northeim", "Nordheim")
        m_alias.Add("nordheim", "Nordheim")
        m_alias.Add("helborn", "Helborn")
        m_alias.Add("eoganachta", "Eoganachta")
        m_alias.Add("pirat", "PPP")
        m_alias.Add("ppp", "PPP")
        m_alias.Add("choson", "PPP")
        m_alias.Add("o'har", "Ohar")
        m_alias.Add("ohar", "Ohar")
        m_alias.Add("spielleitung", "Spielleitung")
        m_alias.Add("sl", "Spielleitung")
        m_alias.Add("invasor", "Invasor")
    End Sub

    Public Shared Function GetReichsname(namen As String) As String
        If (m_alias.Count = 0) Then Init()

        Dim klein As String = namen.ToLower()

        If (m_alias.ContainsKey(klein)) Then
            Return m_alias(namen.ToLower())
        Else
            Return namen
        End If
    End Function
End Class
