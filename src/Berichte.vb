Imports System.IO
Public Class Berichte
    Private m_constants As myConstants = myConstants.Instance
    Sub New()

    End Sub
    ''' <summary>
    ''' Writes one semicolon-separated line of nineteen fields per unit row, across every table of
    ''' the dataset, when the row's current or previous HF is above zero; readers of the file depend
    ''' on the fixed field order of the concatenation below.
    ''' </summary>
    Public Sub generate_KRSK_HS(ByVal unitds As Databoss)
        ' The name combines the document path, a fixed prefix and Start.Monat; FileMode.Create
        ' replaces any earlier report for the same month.
        Dim fs As New FileStream(m_constants.Documentpath & "HS_KRSK_" & Start.Monat & ".txt", FileMode.Create)
        Using sw As New StreamWriter(fs)
        For Each imytable As DataTable In unitds.AllTables

            For Each myunititem As DataRow In imytable.Rows
                ' Or evaluates both sides, so HF and HF_alt must both convert; CInt and CStr throw
                ' on DBNull in any column read here. Example: HF 0 and HF_alt 3 still writes the
                ' row.
                If CInt(myunititem("HF")) > 0 Or CInt(myunititem("HF_alt")) > 0 Then
                    sw.WriteLine(CStr(myunititem("nummer")) & ";" & CStr(myunititem("staerke")) _
                    & ";" & CStr(myunititem("staerke_alt")) & ";" & CStr(myunititem("HF")) & _
                     ";" & CStr(myunititem("HF_alt")) & _
                    ";" & CStr(myunititem("LKP")) & ";" & CStr(myunititem("LKP_alt")) & ";" & CStr(myunititem("SKP")) & _
                     ";" & CStr(myunititem("SKP_alt")) & ";" & CStr(myunititem("Pferde")) & _
                    ";" & CStr(myunititem("Pferde_alt")) & ";" & CStr(myunititem("GS")) & _
                     ";" & CStr(myunititem("GS_alt")) & ";" & CStr(myunititem("Kampfeinnahmen")) & _
                    ";" & CStr(myunititem("Kampfeinnahmen_alt")) & ";" & CStr(myunititem("GF_von")) & _
                     ";" & CStr(myunititem("KF_von")) & _
                    ";" & CStr(myunititem("GF_nach")) & ";" & CStr(myunititem("KF_nach")))
                End If
                

            Next

        Next imytable
        sw.Close()
        End Using
        ' The message rebuilds the same path as the FileStream above, so both must change
        ' together.
        MsgBox("Die Daten liegen nun unter:" & m_constants.Documentpath & "HS_KRSK_" & Start.Monat & ".txt", , "Das Bürokratieelementar ist erfreut:")
    End Sub
    ''' <summary>
    ''' Same scheme as the unit report, filtered on GP_ges or GP_ges_alt above zero and writing
    ''' twelve fields per row.
    ''' </summary>
    Public Sub generate_CZ_HS(ByVal charDS As Databoss)
        Dim fs As New FileStream(m_constants.Documentpath & "HS_CZ_" & Start.Monat & ".txt", FileMode.Create)
        Using sw As New StreamWriter(fs)
        For Each imytable As DataTable In charDS.AllTables

            For Each mycharitem As DataRow In imytable.Rows
                If CInt(mycharitem("GP_ges")) > 0 Or CInt(mycharitem("GP_ges_alt")) > 0 Then
                    sw.WriteLine(CStr(mycharitem("nummer")) & ";" & CStr(mycharitem("Beschriftung")) & ";" & CStr(mycharitem("GP_ges")) _
                    & ";" & CStr(mycharitem("GP_ges_alt")) & ";" & CStr(mycharitem("GP_akt")) & ";" & _
                    CStr(mycharitem("GP_akt_alt")) & ";" & CStr(mycharitem("charname")) & ";" & CStr(mycharitem("Spielername")) _
                     & ";" & CStr(mycharitem("gf_von")) & ";" & CStr(mycharitem("kf_von")) & _
                    ";" & CStr(mycharitem("GF_nach")) & _
                    ";" & CStr(mycharitem("kf_nach")))

                End If

            Next

        Next imytable
        sw.Close()
        End Using
        MsgBox("Die Daten liegen nun unter:" & m_constants.Documentpath & "HS_CZ_" & Start.Monat & ".txt", , "Das Bürokratieelementar wirkt beglückt:")
    End Sub

    ''' <summary>
    ''' Puts both datasets in one file: all unit lines first, then all character lines, each holding
    ''' only the number (plus Beschriftung for characters) and the from/to positions.
    ''' </summary>
    Public Sub generate_Kartenhandout(ByVal unitDS As Databoss, ByVal charDS As Databoss)

        Dim fs As New FileStream(m_constants.Documentpath & "Handout_" & Start.Monat & ".txt", FileMode.Create)
        Using sw As New StreamWriter(fs)
        For Each imytable As DataTable In unitDS.AllTables

            For Each myunititem As DataRow In imytable.Rows
                ' Unlike the HS report, only the current HF counts: a unit with HF 0 and HF_alt 3
                ' is left out.
                If CInt(myunititem("HF")) > 0 Then
                    sw.WriteLine(CStr(myunititem("nummer")) & ";" & CStr(myunititem("GF_von")) & ";" & CStr(myunititem("KF_von")) _
                    & ";" & CStr(myunititem("GF_nach")) & ";" & CStr(myunititem("KF_nach")))
                End If


            Next

        Next imytable

        For Each imytable As DataTable In charDS.AllTables

            For Each mycharitem As DataRow In imytable.Rows
                ' Characters need a current GP_ges above zero; GP_ges_alt is ignored.
                If CInt(mycharitem("GP_ges")) > 0 Then
                    sw.WriteLine(CStr(mycharitem("nummer")) & ";" & CStr(mycharitem("Beschriftung")) & ";" & CStr(mycharitem("GF_von")) _
                    & ";" & CStr(mycharitem("KF_von")) & ";" & CStr(mycharitem("GF_nach")) & ";" & CStr(mycharitem("KF_nach")))
                End If

            Next

        Next imytable
        sw.Close()
        End Using
        MsgBox("Die Daten liegen nun unter:" & m_constants.Documentpath & "Handout_" & Start.Monat & ".txt", , "Das Bürokratieelementar ist erfreut:")
    End Sub
End Class
