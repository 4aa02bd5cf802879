''' <summary>
''' Holds a shared, lazily loaded table of GP thresholds with their regeneration and teleport
''' values, read once from crossref_zauberer_teleport. The private constructor leaves only the
''' shared members in use.
''' </summary>
Public Class ZaubererHelper

    Private Sub New()

    End Sub

    Private Shared m_Zauberhelplist As New List(Of zaubereritem)

    Public Shared Function getList() As List(Of zaubereritem)
        Init()
        Return m_Zauberhelplist
    End Function

    Public Shared Sub Init()
        ' A non-empty list counts as loaded, so an empty source is queried again on every call.
        If m_Zauberhelplist.Count > 0 Then
            Return
        End If
        For Each r As DataRow In DBConnection.getdata("crossref_zauberer_teleport").Table.Rows
            Dim zi As New zaubereritem
            zi.GP = CInt(r("GP"))
            zi.Regeneration_GP = CInt(r("Regeneration_GP"))
            zi.ZX = CStr(r("ZX"))
            zi.Teleport = CInt(r("Teleport"))
            m_Zauberhelplist.Add(zi)
        Next


    End Sub

    Shared Function getRegeneration(ByVal GP As Integer) As Integer
        Dim zi As New zaubereritem
        For Each zi In getList()
            ' Takes the first row whose GP is at least the argument. With rows 10 and 20 in that
            ' order, a query of 15 picks row 20.
            If Not (zi.GP < GP) Then
                Return zi.Regeneration_GP
            End If
        Next
        ' With no match, the function's implicit return variable still holds 0.
        Return getRegeneration
    End Function

    Shared Function getTP(ByVal GP As Double) As Integer
        Dim zi As New zaubereritem
        For Each zi In getList()
            If zi.GP >= GP Then
                Return zi.Teleport
            End If
        Next
        Return getTP
    End Function
End Class
