' Drives a visible Excel instance through COM interop to open the combat workbook, fill cells on
' its Kampfauswertung sheet, and shut Excel down again. OpenCombatSheet must run before SetValue,
' because it sets the workbook and sheet fields. saveandcloseSheet or Close then releases the
' application.
Imports Microsoft.Office.Interop

Public Class Excelhelper

#Region "Fields"
    Private m_isinit As Boolean
    Private m_Workbook As Excel.Workbook
    Private m_actsheet As Excel.Worksheet
    Private m_app As Excel.Application = Nothing
    Private Const Kampfsheet As String = "k_tabelle_2010.xlsm"
#End Region

#Region "props"
    Public Property isinit() As Boolean
        Get
            Return m_isinit
        End Get
        Set(ByVal value As Boolean)
            m_isinit = value
        End Set
    End Property

#End Region


    Public Sub New()

    End Sub

    Public Sub OpenCombatSheet()
        If m_app Is Nothing Then
            ' Reuses the Excel instance while m_app is still set, and creates one only when it is
            ' Nothing.
            m_app = New Excel.ApplicationClass()
        End If
        Dim kampfsheetpath = "C:\WELRIVIA.NET\_DATA\Templates\k_tabelle_2010.xlsm"
        m_app.Workbooks.Open(kampfsheetpath)
        m_app.Visible = True
        m_Workbook = m_app.ActiveWorkbook

        ' Workbooks opened through automation do not run their Auto_Open macros by themselves, so
        ' the macros are triggered explicitly here.
        m_Workbook.RunAutoMacros(Excel.XlRunAutoMacro.xlAutoOpen)
        m_actsheet = m_Workbook.Sheets("Kampfauswertung")

    End Sub

    Public Sub saveandcloseSheet(ByVal ziehendesreich As String, ByVal month As Integer, ByVal gfkf As String)
        m_Workbook.Close()
        m_app.Workbooks.Close()
        m_app.Quit()
        m_app = Nothing
    End Sub

    Public Sub SetValue(ByVal row As Integer, ByVal column As Integer, ByVal value As Integer)
        m_actsheet.Cells(row, column).Value = value
    End Sub

    Public Sub SetValue(ByVal row As Integer, ByVal column As Integer, ByVal value As String)
        m_actsheet.Cells(row, column).Value = value
    End Sub

    ''' <summary>
    ''' Any exception while closing is swallowed. The application field is cleared either way, so a
    ''' later OpenCombatSheet starts a new Excel instance.
    ''' </summary>
    Public Sub Close()
        Try
            If m_Workbook IsNot Nothing Then
                m_Workbook.Close()
                m_app.Workbooks.Close()
                m_app.Quit()
            End If
            m_app = Nothing
        Catch
        End Try

    End Sub
End Class
