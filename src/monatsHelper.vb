' Reads the months from the table monat into a shared cached list and writes single months back.
' Option Strict is not set here, and CInt converts the zug values.
Option Explicit On
Imports System.Collections.Generic
Imports System

Public Class monatsHelper
    Private Sub New()

    End Sub
    Private Shared m_monatlist As New List(Of monatitem)
    ''' <summary>
    ''' Loads only while the cache is empty. Each item is added before its monat is set, which works
    ''' because the list holds the same object.
    ''' </summary>
    Public Shared Function getlist() As List(Of monatitem)
        If m_monatlist.Count > 0 Then
            Return m_monatlist
        End If
        
        Using DS As Databoss = DBConnection.getdata("monat")
            For Each DSRow As DataRow In DS.Table.Rows
                Dim imi As New monatitem
                m_monatlist.Add(imi)
                imi.monat = CInt(DSRow("zug"))
            Next
        End Using
        
       
        Return m_monatlist
    End Function
    ''' <summary>
    ''' Opens its own Databoss. A month already present is written back unchanged and saved;
    ''' otherwise a row is added. The cached list from getlist is not updated here.
    ''' </summary>
    Public Shared Sub saveToDS(ByVal imi As monatitem)
        Using DS As Databoss = DBConnection.getdata("monat")
            For Each DSRow As DataRow In DS.Table.Rows
                If CInt(DSRow("zug")) = imi.monat Then
                    DSRow("zug") = imi.monat
                    DS.Update()
                    Exit Sub
                End If
            Next
            Dim DRow As DataRow = DS.Table.Rows.Add()
            DRow("zug") = imi.monat
            DS.Update()
        End Using
    End Sub

End Class
