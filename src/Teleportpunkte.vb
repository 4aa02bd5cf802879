''' <summary>
''' Dialog that offers teleport target fields for the position given to the constructor. On load, it
''' converts that position with GFKFHelper.GetGFKF and scans the "Teleportpunkte" rows for a
''' matching "Feld" entry. For each match it picks a source position, asks the main instance's
''' Bewegung for the surrounding fields and lists them in the combo box. OK copies the raw
''' coordinates of the chosen entry into the main instance, while Cancel just zeroes the stored
''' position and closes.
''' </summary>
Public Class Teleportpunkte

    Private x, y As Integer

    Public Sub New(ix As Integer, iy As Integer)
        InitializeComponent()
        x = ix
        y = iy
    End Sub

    Private Sub Teleportpunkte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim m_DS As Databoss = DBConnection.getdata("Teleportpunkte")
        Dim LP_X As Integer
        Dim LP_Y As Integer
        GFKFHelper.GetGFKF(x, y, LP_X, LP_Y)
        cbo_felder.Items.Clear()
        For Each row As DataRow In m_DS.Table.Rows
            ' The stored key is compared as text, so a converted position of 3 and 5 matches only
            ' "3/5".
            If CStr(row.Item("Feld")) = LP_X & "/" & LP_Y Then
                Dim Quell_X As Integer = 0, Quell_Y As Integer = 0
                Dim Felder As New List(Of String)
                If row.Item("Art").ToString = "A" Then
                    GFKFHelper.GetXY(2001, 8, Quell_X, Quell_Y)
                Else
                    Dim m_DS_Zugladen As Databoss = DBConnection.getdata("Zugreihenfolge")
                    For Each row_A As DataRow In m_DS_Zugladen.Table.Rows
                        ' If several rows carry the current month, the last one wins, and if none
                        ' does, the source stays at 0/0.
                        If CInt(row_A.Item("monat")) = Start.Monat Then
                            Dim telepunkt() As String = row_A.Item("Auftauchpunkt_A").ToString.Split("/"c)
                            GFKFHelper.GetXY(CInt(telepunkt(0)), CInt(telepunkt(1)), Quell_X, Quell_Y)
                        End If
                    Next
                End If
                WELRIVIA_MAIN.GetInstance.Bewegung.getFieldfields(Felder, Quell_X, Quell_Y)

                For Each feld As String In Felder
                    Dim xy() As String = feld.Split("#"c)
                    Dim sx As Integer, sy as integer
                    GFKFHelper.GetGFKF(CInt(xy(0)), CInt(xy(1)), sx, sy)
                    ' Each entry holds the display text and the raw coordinates after '#' signs,
                    ' for example "3/ 5#120#40", which btn_ok_Click splits again.
                    cbo_felder.Items.Add(sx & "/ " & sy & "#" & xy(0) & "#" & xy(1))
                Next
            End If

        Next
    End Sub


    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        x = 0
        y = 0
        Me.Close()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Dim xy() As String = cbo_felder.Text.Split("#"c)
        ' Text typed by hand without two '#' signs sets nothing and leaves the dialog open.
        If xy.Length < 3 Then Exit Sub
        WELRIVIA_MAIN.GetInstance.TeleportpunktX = xy(1)
        WELRIVIA_MAIN.GetInstance.TeleportpunktY = xy(2)
        Me.Close()
    End Sub
End Class
