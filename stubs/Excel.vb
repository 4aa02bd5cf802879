' Stand-in for Microsoft.Office.Interop.Excel (Excel is a host program, not on this machine). Only
' the members that Excelhelper.vb calls are here. Nothing is opened or saved: the cells written
' are kept per sheet, and each write is printed to the console, e.g.
' "Excel Kampfauswertung!R5C3 = 12".
Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlRunAutoMacro
        xlAutoOpen = 1
    End Enum

    Public Class Application
        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
        Public Property Visible As Boolean
        Public Property ActiveWorkbook As Workbook

        ''' <summary>
        ''' No Excel runs here, so there is nothing to end.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly m_app As Application

        Friend Sub New(app As Application)
            m_app = app
        End Sub

        ''' <summary>
        ''' The file is not read. The new workbook becomes the active one.
        ''' </summary>
        Public Function Open(filename As String) As Workbook
            m_app.ActiveWorkbook = New Workbook()
            Return m_app.ActiveWorkbook
        End Function

        Public Sub Close()
            m_app.ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly m_sheets As New Dictionary(Of String, Worksheet)

        ''' <summary>
        ''' A workbook here has no macros.
        ''' </summary>
        Public Sub RunAutoMacros(which As XlRunAutoMacro)
        End Sub

        ''' <summary>
        ''' A sheet is made on first use of its name.
        ''' </summary>
        Public ReadOnly Property Sheets(name As String) As Worksheet
            Get
                Dim sheet As Worksheet = Nothing
                If Not m_sheets.TryGetValue(name, sheet) Then
                    sheet = New Worksheet(name)
                    m_sheets.Add(name, sheet)
                End If
                Return sheet
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of String, Object)

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Public ReadOnly Property Cells(row As Integer, column As Integer) As Range
            Get
                Return New Range(Me, row, column)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One cell of a sheet.
    ''' </summary>
    Public Class Range
        Private ReadOnly m_sheet As Worksheet
        Private ReadOnly m_key As String

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            m_sheet = sheet
            m_key = String.Format("R{0}C{1}", row, column)
        End Sub

        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                m_sheet.Values.TryGetValue(m_key, v)
                Return v
            End Get
            Set(value As Object)
                m_sheet.Values(m_key) = value
                Console.WriteLine("Excel {0}!{1} = {2}", m_sheet.Name, m_key, value)
            End Set
        End Property
    End Class

End Namespace
