' Holds the rows of one Databoss table as a list of tempitem_magWand. magwandDS must be set before
' getlist, the two delete methods or saveToDS are called. getlist rebuilds the list from the table
' rows. The delete methods mark matching rows deleted, save through Update and then reload, so
' afterwards the list reflects the saved table.
Option Strict On
Option Explicit On
Imports System.Collections.Generic

Public Class magwandHelper
    Private m_magwandlist As List(Of tempitem_magWand)
    Private m_magwandDS As Databoss

    Public Sub New()
        MyBase.New()
        m_magwandlist = New List(Of tempitem_magWand)()
    End Sub

    Public Property magwandDS() As Databoss
        Get
            Return m_magwandDS
        End Get
        Set(ByVal value As Databoss)
            m_magwandDS = value
        End Set
    End Property


    ''' <summary>
    ''' Returns the live list, not a copy; getlist clears and refills this same object.
    ''' </summary>
    Public Function list() As List(Of tempitem_magWand)
        Return Me.m_magwandlist
    End Function

    Public Sub additem(ByVal mi As tempitem_magWand)
        Me.m_magwandlist.Add(mi)
    End Sub

    Public Sub clearList()
        Me.m_magwandlist.Clear()
    End Sub

    Public Function count() As Integer
        Return Me.m_magwandlist.Count
    End Function

    Public Function getitem(ByVal index As Integer) As tempitem_magWand
        Return Me.m_magwandlist(index)
    End Function

    ''' <summary>
    ''' Each row becomes a new item. The item built before the loop is replaced on the first row and
    ''' never added.
    ''' </summary>
    Public Sub getlist()
        clearList()
        Dim imi As New tempitem_magWand
        For Each DSrow As DataRow In Me.m_magwandDS.Table.Rows
            imi = New tempitem_magWand
            imi.gfkf = CType(DSrow("gfkf"), String)
            imi.GF = CType(DSrow("GF"), Integer)
            imi.kf = CType(DSrow("kf"), Integer)
            imi.Richtung = CType(DSrow("Richtung"), String)
            imi.x = CType(DSrow("x"), Integer)
            imi.y = CType(DSrow("y"), Integer)
            imi.nummer = CType(DSrow("nummer"), Integer)
            imi.reich = CType(DSrow("reich"), String)

            Me.m_magwandlist.Add(imi)
        Next
    End Sub
    ''' <summary>
    ''' A row is removed only when GF, KF and Richtung all match. For gf 3, kf 5 and richtung "N", a
    ''' row with the same fields but another direction stays. The list is emptied first and refilled
    ''' by getlist after Update.
    ''' </summary>
    Public Sub clearZerstoerteWaende(ByVal gf As Integer, ByVal kf As Integer, ByVal richtung As String)
        clearList()
        For Each DSRow As DataRow In Me.m_magwandDS.Table.Rows
            If CType(DSRow("GF"), Integer) = gf And CType(DSRow("KF"), Integer) = kf And CType(DSRow("Richtung"), String) = richtung Then
                DSRow.Delete()
            End If
        Next
        Me.m_magwandDS.Update()
        getlist()
    End Sub
    ''' <summary>
    ''' Rows are matched against the given reichsname. All of them are
    ''' deleted, saved and the list reloaded.
    ''' </summary>
    Public Sub clearReichsWaende(ByVal reichsname As String)
        clearList()
        For Each DSRow As DataRow In Me.m_magwandDS.Table.Rows
            If CType(DSRow("Reich"), String) = reichsname Then
                DSRow.Delete()
            End If
        Next
        Me.m_magwandDS.Update()
        getlist()
    End Sub


    ''' <summary>
    ''' gfkf is the key. The first row with the same gfkf is overwritten, gfkf included, and saved;
    ''' otherwise a new row is added and saved. The list itself is not changed until getlist runs.
    ''' </summary>
    Public Sub saveToDS(ByVal imi As tempitem_magWand)
        For Each selectRow As DataRow In Me.m_magwandDS.Table.Rows
            If CType(selectRow("gfkf"), String) = imi.gfkf Then
                selectRow("gfkf") = imi.gfkf
                selectRow("GF") = imi.GF
                selectRow("kf") = imi.kf
                selectRow("Richtung") = imi.Richtung
                selectRow("x") = imi.x
                selectRow("y") = imi.y
                selectRow("nummer") = imi.nummer
                selectRow("reich") = imi.reich
                Me.m_magwandDS.Update()
                Exit Sub
            End If
        Next
        Dim DRow As DataRow = Me.m_magwandDS.Table.Rows.Add()
        DRow("gfkf") = imi.gfkf
        DRow("GF") = imi.GF
        DRow("kf") = imi.kf
        DRow("Richtung") = imi.Richtung
        DRow("x") = imi.x
        DRow("y") = imi.y
        DRow("nummer") = imi.nummer
        DRow("reich") = imi.reich
        Me.m_magwandDS.Update()

    End Sub

End Class
