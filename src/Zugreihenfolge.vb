''' <summary>
''' Loads the turn-order rows from two months before the current month onward, sorted by month and
''' order, and binds them to the grid, which is editable only when SLFlag is set. Rows of the
''' current month are painted light green, and their first cell takes the realm's colour with a
''' contrasting text colour. The first grid row is then selected and scrolled into view.
''' </summary>
Public Class Zugreihenfolge

    Private DB As New BindingSource

    Private Sub Zugreihenfolge_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' With a current month of 10, the filter becomes Monat >='8'.
        Using m_dbBlick = DBConnection.getdataSql("Zugreihenfolge", String.Format("Select * from Zugreihenfolge where Monat >='{0}' order by Monat, Reihenfolge", WELRIVIA_MAIN.GetInstance().monatsinfos.monat - 2))
            DB = New BindingSource(m_dbBlick.Table.DataSet, m_dbBlick.Table.TableName)
            ' Cleared first so the grid rebinds to the new source.
            m_grid.DataSource = Nothing
            m_grid.DataSource = DB

            If WELRIVIA_MAIN.GetInstance().SLFlag = False Then
                m_grid.ReadOnly = True
            Else
                m_grid.ReadOnly = False
            End If

            Dim first As Boolean
            For Each row As DataGridViewRow In m_grid.Rows
                ' Both sides are converted with CStr, so the cell is compared as text.
                If CStr(row.Cells("Monat").Value) = CStr(WELRIVIA_MAIN.GetInstance().monatsinfos.monat) Then
                    'aktueller Monat grün markieren!
                    row.DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen

                    Dim reichsname = Convert.ToString(row.Cells("Reich").Value)
                    If Not String.IsNullOrEmpty(reichsname) Then
                        'Reich markieren
                        Dim reichID = ReichHelper.getReichsNummer(reichsname)
                        ' Only realm numbers 0 to 12 get a colour; any other number leaves the
                        ' cell unstyled.
                        If reichID > -1 And reichID < 13 Then
                            Dim reichColor = ReichHelper.GetReichColor(reichID)
                            row.Cells(0).Style.BackColor = reichColor
                            row.Cells(0).Style.ForeColor = WELRIVIA.NET.drawing.GetContrastColor(reichColor)
                        End If
                    End If
                End If
                ' The flag is set after the first pass, so only the first row is selected.
                If Not first Then
                    m_grid.ClearSelection()
                    row.Selected = True
                    m_grid.CurrentCell = row.Cells(0)
                    m_grid.FirstDisplayedScrollingRowIndex = row.Index
                    first = True
                End If

            Next

        End Using
    End Sub


    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
