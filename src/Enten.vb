' Reflection helpers that move values between DataRow columns and object properties, clone objects
' and copy same-named simple properties between objects. Columns and properties are matched by
' name, ignoring case, and values are converted with Convert.ChangeType. Every problem in one call
' is collected and then reported together in a single Fehler.Major message. Clone tries a
' BinaryFormatter round trip first and falls back to copying public properties and fields one by
' one.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary

Public Class Enten
    ''' <summary>
    ''' Sets each public writable property whose name matches a column, ignoring case, so a column
    ''' NAME fills the property Name. Columns with no matching property, or whose value cannot be
    ''' converted, go into the error list; DBNull values are skipped and leave the property
    ''' unchanged.
    ''' </summary>
    Shared Sub CopyRowToObject(Of T)(row As DataRow, ByRef target As T)
        Dim targetType = GetType(T)

        If targetType.IsValueType Then
            ' Fatal throws unless a debugger is attached, so a value type stops the copy here.
            Fehler.Fatal = $"Der Type {targetType} kann nicht gesetzt werden, da es eine Struktur ist und keine Klasse"
            Return
        End If
        If row Is Nothing Or target Is Nothing Then Return
        Dim errors As New List(Of String)

        For Each dataColumn As DataColumn In row.Table.Columns
            Dim colName As String = dataColumn.ColumnName

            If String.IsNullOrEmpty(colName) Then Continue For
            Dim prop = targetType.GetProperty(colName, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public)
            If prop Is Nothing OrElse Not prop.CanWrite Then
                errors.Add($"{colName} fehlt")
                Continue For
            End If
            If Not prop.CanWrite Then
                errors.Add($"{colName} ist readonly")
                Continue For
            End If


            Dim value As Object = row(dataColumn)
            If value Is Nothing OrElse IsDBNull(value) Then
                Continue For
            End If

            Try
                Dim targetPropType As Type = prop.PropertyType

                ' Nullable properties are converted to their underlying type, so an Integer?
                ' property receives an Integer from ChangeType.
                If targetPropType.IsGenericType AndAlso targetPropType.GetGenericTypeDefinition() Is GetType(Nullable(Of)) Then
                    targetPropType = Nullable.GetUnderlyingType(targetPropType)
                End If

                Dim safeValue As Object
                ' Enums are built with Enum.ToObject from the stored value, and other types go
                ' through Convert.ChangeType; any failure lands in the error list instead of
                ' ending the loop.
                If targetPropType.IsEnum Then
                    safeValue = [Enum].ToObject(targetPropType, value)
                Else
                    safeValue = Convert.ChangeType(value, targetPropType)
                End If

                prop.SetValue(target, safeValue, Nothing)
            Catch ex As Exception
                errors.Add($"{colName} kann nicht konvertiert werden" & vbCrLf & ex.Message)

            End Try
        Next
        If errors.Count > 0 Then
            Fehler.Major = "Folgende Eigenschaften fehlen in " & targetType.Name & ":" & Environment.NewLine &
                           String.Join(Environment.NewLine, errors.ToArray())

        End If
    End Sub

    Shared Function CopyRowToObject(Of T)(row As DataRow) As T
        If row Is Nothing Then Return Nothing
        ' T needs a public parameterless constructor; the call below resolves to the Sub overload
        ' because it passes two arguments.
        Dim target = Activator.CreateInstance(Of T)()
        CopyRowToObject(row, target)
        Return target
    End Function

    Shared Sub CopyObjectToRow(Of T)(source As T, ByRef row As DataRow)
        If source Is Nothing OrElse row Is Nothing Then Return

        Dim sourceType = GetType(T)
        Dim errors As New List(Of String)

        For Each dataColumn As DataColumn In row.Table.Columns
            Dim colName As String = dataColumn.ColumnName

            If String.IsNullOrEmpty(colName) Then Continue For
            Dim prop = sourceType.GetProperty(colName, BindingFlags.IgnoreCase Or BindingFlags.Instance Or BindingFlags.Public)
            If prop Is Nothing OrElse Not prop.CanRead Then
                errors.Add($"{colName} fehlt oder readonly")
                Continue For
            End If

            Try
                Dim value As Object = prop.GetValue(source, Nothing)

                ' A Nothing property value is written as DBNull.Value, which is how a DataRow
                ' holds an empty cell.
                If value Is Nothing Then
                    row(dataColumn) = DBNull.Value
                    Continue For
                End If

                Dim targetColType As Type = dataColumn.DataType
                ' Conversion targets the column's DataType, not the property type; a failure is
                ' collected rather than thrown, so the other columns are still filled.
                Dim safeValue As Object = Convert.ChangeType(value, targetColType)
                row(dataColumn) = safeValue

            Catch
                errors.Add($"{colName} kann nicht konvertiert werden")
            End Try
        Next

        If errors.Count > 0 Then
            Fehler.Major = $"Folgende Spalten konnten nicht befüllt werden ({sourceType.Name} → DataRow):" & Environment.NewLine &
                           String.Join(Environment.NewLine, errors.ToArray())

        End If
    End Sub

    Public Shared Function Clone(Of T As New)(source As T) As T
        If source Is Nothing Then Return Nothing

        ' This instance is created before the serialization attempt and is used only by the
        ' reflection fallback below.
        Dim target As T = Activator.CreateInstance(Of T)()
        Dim type As Type = GetType(T)

        ' Use serialization if marked as Serializable (deep copy)
        If type.IsSerializable Then
            Try
                ' If BinaryFormatter throws, the code falls through to a shallow copy, where
                ' reference-typed members are shared between source and copy.
                Return CloneSerializable(Of T)(source)
            Catch
                ' Fallback to manual copy if serialization fails
            End Try
        End If

        ' Copy all public, settable properties
        For Each prop In type.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            ' Indexed properties are skipped because GetValue would need index arguments; a
            ' failure on one member is ignored so the rest are still copied.
            If prop.CanRead AndAlso prop.CanWrite AndAlso prop.GetIndexParameters().Length = 0 Then
                Try
                    prop.SetValue(target, prop.GetValue(source, Nothing), Nothing)
                Catch
                End Try
            End If
        Next

        ' Copy all public fields (should be rare, but possible)
        For Each field In type.GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Try
                field.SetValue(target, field.GetValue(source))
            Catch
            End Try
        Next

        Return target
    End Function

    Public Shared Function CloneSerializable(Of T)(source As T) As T
        If source Is Nothing Then Return Nothing
        Dim formatter As New BinaryFormatter()
        Using ms As New MemoryStream()
            formatter.Serialize(ms, source)
            ' Rewinding to 0 is required; otherwise Deserialize would start reading at the end of
            ' the written data.
            ms.Position = 0
            Return DirectCast(formatter.Deserialize(ms), T)
        End Using
    End Function
    Public Shared Sub CopyMatchingSimpleProperties(source As Object, target As Object)
        If source Is Nothing Then Throw New ArgumentNullException(NameOf(source))
        If target Is Nothing Then Throw New ArgumentNullException(NameOf(target))

        Dim sourceType = source.GetType()
        Dim targetType = target.GetType()
        Dim targetProps = targetType.GetProperties(BindingFlags.Instance Or BindingFlags.Public)
        Dim sourceProps = sourceType.GetProperties(BindingFlags.Instance Or BindingFlags.Public)

        ' Ordinal keys make name matching case-sensitive here, unlike the DataRow copies.
        Dim targetPropsDict As New Dictionary(Of String, PropertyInfo)(StringComparer.Ordinal)
        For Each tp In targetProps
            If tp.CanWrite AndAlso tp.GetIndexParameters().Length = 0 Then
                targetPropsDict(tp.Name) = tp
            End If
        Next

        For Each sourceProp In sourceProps
            If Not sourceProp.CanRead Then Continue For
            If sourceProp.GetIndexParameters().Length <> 0 Then Continue For
            If Not IsSimpleType(sourceProp.PropertyType) Then Continue For

            Dim targetProp As PropertyInfo = Nothing
            If Not targetPropsDict.TryGetValue(sourceProp.Name, targetProp) Then Continue For
            ' The types must be identical, so an Integer source does not fill a Long target; since
            ' only simple types pass, object references are never shared.
            If targetProp.PropertyType IsNot sourceProp.PropertyType Then Continue For
            If Not IsSimpleType(targetProp.PropertyType) Then Continue For

            Dim value = sourceProp.GetValue(source, Nothing)
            targetProp.SetValue(target, value, Nothing)
        Next
    End Sub

    Private Shared Function IsSimpleType(type As Type) As Boolean
        If type Is Nothing Then Return False
        Dim t = type
        If t.IsGenericType AndAlso t.GetGenericTypeDefinition() Is GetType(Nullable(Of)) Then
            t = Nullable.GetUnderlyingType(t)
        End If

        ' Accepts enums, primitives, String, Decimal, DateTime and Guid, also when wrapped in
        ' Nullable, so Integer? counts as simple.
        Return t.IsEnum OrElse t.IsPrimitive OrElse
               t Is GetType(String) OrElse
               t Is GetType(Decimal) OrElse
               t Is GetType(DateTime) OrElse
               t Is GetType(Guid)
    End Function

End Class
