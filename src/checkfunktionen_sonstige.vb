''' <summary>
''' Reports whether any unit in the shared UnitHelper dataset has Garde set: the land check scans
''' Krieger then Reiter, the sea check only Schiffe, each returning True at the first flagged row
''' and False for none or empty tables.
''' </summary>
Public Class checkfunktionen_sonstige
    Sub New()

    End Sub

    Function checkIfLandGardeexist() As Boolean
        Dim ds As Databoss
        ds = WELRIVIA_MAIN.GetInstance.UnitHelper.UnitDS

        For Each irow As DataRow In ds.Tables("Krieger").Rows
            If CType(irow("Garde"), Boolean) = True Then
                Return True
            End If
        Next

        For Each irow As DataRow In ds.Tables("Reiter").Rows
            If CType(irow("Garde"), Boolean) = True Then
                Return True
            End If
        Next

        Return False
    End Function
    Function checkIfSeeGardeexist() As Boolean
        Dim ds As Databoss
        ds = WELRIVIA_MAIN.GetInstance.UnitHelper.UnitDS

        For Each irow As DataRow In ds.Tables("Schiffe").Rows
            If CType(irow("Garde"), Boolean) = True Then
                Return True
            End If
        Next

        Return False
    End Function
End Class
