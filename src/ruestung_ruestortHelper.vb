' Holds the rows of one Databoss table as a list of ruestungsitemruestort with the columns id, gf,
' kf, bp_rep and bp_up. ruestung_ruestortDS must be set before getlist or saveToDS. getlist
' rebuilds the list from the table in row order. saveToDS writes one item back, matched by id,
' without touching the list.
Option Strict On
Option Explicit On
Imports System.Collections.Generic

Public Class ruestung_ruestortHelper
    Private m_ruestung_ruestortlist As List(Of ruestungsitemruestort)
    Private m_ruestung_ruestortDS As Databoss

    Public Sub New()
        MyBase.New()
        m_ruestung_ruestortlist = New List(Of ruestungsitemruestort)()
    End Sub

    Public Property ruestung_ruestortDS() As Databoss
        Get
            Return m_ruestung_ruestortDS
        End Get
        Set(ByVal value As Databoss)
            m_ruestung_ruestortDS = value
        End Set
    End Property

    Public Sub additem(ByVal ri As ruestungsitemruestort)
        Me.m_ruestung_ruestortlist.Add(ri)
    End Sub

    Public Sub clearList()
        Me.m_ruestung_ruestortlist.Clear()
    End Sub

    Public Function list() As List(Of ruestungsitemruestort)
        Return Me.m_ruestung_ruestortlist
    End Function

    Public Function count() As Integer
        Return Me.m_ruestung_ruestortlist.Count
    End Function

    Public Function getitem(ByVal index As Integer) As ruestungsitemruestort
        Return Me.m_ruestung_ruestortlist(index)
    End Function

    ''' <summary>
    ''' Clears and refills in table order. The item built before the loop is discarded on the first
    ''' row.
    ''' </summary>
    Public Sub getlist()
        clearList()
        Dim imi As New ruestungsitemruestort
        For Each DSrow As DataRow In Me.m_ruestung_ruestortDS.Table.Rows
            imi = New ruestungsitemruestort
            imi.bp_rep = CType(DSrow("bp_rep"), Integer)
            imi.bp_up = CType(DSrow("bp_up"), Integer)
            imi.gf = CType(DSrow("gf"), Integer)
            imi.id = CType(DSrow("id"), Integer)
            imi.kf = CType(DSrow("kf"), Integer)
            Me.m_ruestung_ruestortlist.Add(imi)
        Next
    End Sub

    ''' <summary>
    ''' Ruestung am Ruestort speichern oder updaten
    ''' </summary>
    Public Sub saveToDS(ByVal iri As ruestungsitemruestort)

        ' Any exception while reading a row's id or saving is passed on to the caller. In that case
        ' no row is inserted.
        For Each selectRow As DataRow In Me.m_ruestung_ruestortDS.Table.Rows
            ' Only the first row with this id is changed and saved, then the method ends.
            If CType(selectRow("id"), Integer) = iri.id Then
                selectRow("bp_rep") = iri.bp_rep
                selectRow("bp_up") = iri.bp_up
                selectRow("gf") = iri.gf
                selectRow("kf") = iri.kf
                Me.m_ruestung_ruestortDS.Update()
                Exit Sub
            End If

        Next
        ' Reached only when no row has the id. The new row's id is not set from the item, so
        ' whether a later save finds it by iri.id depends on the id the table assigns.
        Dim DRow As DataRow = Me.m_ruestung_ruestortDS.Table.Rows.Add()
        DRow("bp_rep") = iri.bp_rep
        DRow("bp_up") = iri.bp_up
        DRow("gf") = iri.gf
        DRow("kf") = iri.kf
        Me.m_ruestung_ruestortDS.Update()

    End Sub
End Class
