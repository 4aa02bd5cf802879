' Holds the rows of one Databoss table as a list of ruestungsbauwerkitem. ruestung_bauwerkDS must
' be set before getlist or saveToDS. getlist replaces the list with one item per table row, and
' saveToDS writes one item back, matched by id.
Option Strict On
Option Explicit On
Imports System.Collections.Generic

Public Class ruestung_bauwerkHelper
    Private m_ruestung_bauwerklist As List(Of ruestungsbauwerkitem)
    Private m_ruestung_BauwerkDS As Databoss

    Public Sub New()
        MyBase.New()
        m_ruestung_bauwerklist = New List(Of ruestungsbauwerkitem)()
    End Sub

    Public Property ruestung_bauwerkDS() As Databoss
        Get
            Return m_ruestung_BauwerkDS
        End Get
        Set(ByVal value As Databoss)
            m_ruestung_BauwerkDS = value
        End Set
    End Property

    Public Sub additem(ByVal ri As ruestungsbauwerkitem)
        Me.m_ruestung_bauwerklist.Add(ri)
    End Sub
    Public Sub clearList()
        Me.m_ruestung_bauwerklist.Clear()
    End Sub

    Public Function count() As Integer
        Return Me.m_ruestung_bauwerklist.Count
    End Function
    Public Function getitem(ByVal index As Integer) As ruestungsbauwerkitem
        Return Me.m_ruestung_bauwerklist(index)
    End Function

    Public Function list() As List(Of ruestungsbauwerkitem)
        Return Me.m_ruestung_bauwerklist
    End Function

    ''' <summary>
    ''' Clears first, so the list shows only the current table rows. A value that cannot be
    ''' converted throws partway and leaves the list partly filled.
    ''' </summary>
    Public Sub getlist()
        clearList()
        Dim imi As New ruestungsbauwerkitem
        For Each DSrow As DataRow In Me.m_ruestung_BauwerkDS.Table.Rows
            imi = New ruestungsbauwerkitem
            imi.art = CType(DSrow("art"), String)
            imi.BP_neu = CType(DSrow("BP_neu"), Integer)
            imi.BP_rep = CType(DSrow("BP_rep"), Integer)
            imi.gf = CType(DSrow("gf"), Integer)
            imi.id = CType(DSrow("id"), Integer)
            imi.kf = CType(DSrow("kf"), Integer)
            imi.kosten = CType(DSrow("kosten"), Integer)
            Me.m_ruestung_bauwerklist.Add(imi)
        Next


    End Sub


    ''' <summary>
    ''' The first row with the same id is updated and saved; otherwise a new row is added. The new
    ''' row takes no id from the item, so its id is whatever the table supplies. The saved item
    ''' reaches the list only when getlist runs again.
    ''' </summary>
    Public Sub saveToDS(ByVal iri As ruestungsbauwerkitem)
        For Each selectRow As DataRow In Me.m_ruestung_BauwerkDS.Table.Rows
            If CType(selectRow("id"), Integer) = iri.id Then
                selectRow("art") = iri.art
                selectRow("BP_neu") = iri.BP_neu
                selectRow("BP_rep") = iri.BP_rep
                selectRow("gf") = iri.gf
                selectRow("kf") = iri.kf
                selectRow("kosten") = iri.kosten
                Me.m_ruestung_BauwerkDS.Update()
                Exit Sub
            End If
        Next
        Dim DRow As DataRow = Me.m_ruestung_BauwerkDS.Table.Rows.Add()
        DRow("art") = iri.art
        DRow("BP_neu") = iri.BP_neu
        DRow("BP_rep") = iri.BP_rep
        DRow("gf") = iri.gf
        DRow("kf") = iri.kf
        DRow("kosten") = iri.kosten
        Me.m_ruestung_BauwerkDS.Update()

    End Sub

End Class
