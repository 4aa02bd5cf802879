Imports System.Reflection

Public Class DataGridHelper
    Public Shared Function CopyRowToObject(Of T)(row As DataGridViewRow) As T
        If row Is Nothing Then Return Nothing
        Dim targetType = GetType(T)
        If targetType.IsValueType Then
            Fehler.Fatal = $"Der Type {targetType} kann nicht gesetzt werden, da es eine Struktur ist und keine Klasse"
            Return Nothing
        End If
        Dim target = Activator.CreateInstance(Of T)()
        Dim errors As New List(Of String)
        For Each Column As DataGridViewColumn In row.DataGridView.Columns
            Dim colName As String = Column.DataPropertyName

            If String.IsNullOrEmpty(colName) Then Continue For
            Dim prop = targetType.GetProperty(colName, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public)
            If prop Is Nothing OrElse Not prop.CanWrite Then
                errors.Add($"{colName} fehlt oder readonly")
                Continue For
            End If
            Dim value As Object = row.Cells(Column.Index).Value
            If value Is Nothing OrElse IsDBNull(value) Then value = 0

            Try
                Dim targetPropType As Type = prop.PropertyType
                Dim safeValue As Object = Convert.ChangeType(value, targetPropType)
                prop.SetValue(target, safeValue, Nothing)
            Catch
                errors.Add($"{colName} kann nicht konvertiert werden")
            End Try

        Next
        If errors.Count > 0 Then
            Fehler.Major = "Folgende Eigenschaften fehlen in " & targetType.Name & ":" & Environment.NewLine &
                           String.Join(Environment.NewLine, errors.ToArray())

        End If
        Return target

    End Function

End Class
