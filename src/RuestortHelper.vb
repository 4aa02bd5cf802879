' Serves the rows of the table ruestort_crossref through shared members only; the private
' constructor allows no instances. Every public member calls Init first. Init fills one shared
' list on first use and returns at once afterwards, so all callers share the same items for the
' life of the process.
Option Strict On
Option Explicit On
Imports System.Collections.Generic

Public Class RuestortHelper
    Private Sub New()

    End Sub
    ''' <summary>
    ''' Shared cache. Init treats a non-empty list as loaded, so an empty table is queried again on
    ''' every call.
    ''' </summary>
    Private Shared m_Ruestortlist As New List(Of ruestortitem)

    Public Shared Function getitem(ByVal index As Integer) As ruestortitem
        Init()
        Return m_Ruestortlist(index)
    End Function
    ''' <summary>
    ''' Linear search for the first matching number; a miss gives an empty string.
    ''' </summary>
    Public Shared Function getRuestortname(ByVal ruestortnummer As Integer) As String
        Init()
        Dim result As String = ""
        For Each item As ruestortitem In m_Ruestortlist
            If item.nummer = ruestortnummer Then
                result = item.ruestort
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' On a miss this returns a fresh empty ruestortitem rather than Nothing, so a null check
    ''' cannot detect it.
    ''' </summary>
    Public Shared Function getitembyname(ByVal bw_name As String) As ruestortitem
        Init()
        Dim item As New ruestortitem
        Dim result As New ruestortitem
        For Each item In m_Ruestortlist
            If item.ruestort = bw_name Then
                result = item
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Returns the Baupunkte of the first matching number, or 0 for an unknown number.
    ''' </summary>
    Public Shared Function getBP_max(ByVal ruestortnummer As Integer) As Integer
        Init()
        Dim result As Integer = 0
        For Each item As ruestortitem In m_Ruestortlist
            If item.nummer = ruestortnummer Then
                result = item.baupunkte
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Returns the cached list itself, so changes a caller makes to it are seen by every later
    ''' lookup.
    ''' </summary>
    Public Shared Function getlist() As List(Of ruestortitem)
        Init()
        Return m_Ruestortlist
    End Function

    Public Shared Sub Init()
        If m_Ruestortlist.Count > 0 Then Return
        Using DS As Databoss = DBConnection.getdata("ruestort_crossref")
            For Each DSRow As DataRow In DS.Table.Rows
                Dim ii As New ruestortitem
                ii.baupunkte = CType(DSRow.Item("Baupunkte"), Integer)
                ii.nummer = CType(DSRow.Item("nummer"), Integer)
                ii.ruestort = CType(DSRow.Item("ruestort"), String)
                ii.Kapazitaet_HF = CType(DSRow.Item("Kapazitaet_HF"), Integer)
                ii.Kapazitaet_truppen = CType(DSRow.Item("Kapazitaet_truppen"), Integer)
                ii.Kapazitaet_Z = CType(DSRow.Item("Kapazitaet_Z"), Integer)
                ii.Cansieged = CType(DSRow.Item("Cansieged"), Boolean)
                m_Ruestortlist.Add(ii)
            Next
        End Using
    End Sub

End Class
