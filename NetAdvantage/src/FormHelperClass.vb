''' <summary>Helpers shared by the master-data forms: titles, rebinding and copying of their DataSets.</summary>
Public Class FormHelperClass

    ''' <summary>The parent record a form belongs to, for its title: "(2360000 - Banka d.d.)"; "" without one.</summary>
    Public Shared Function GetDescription(ByVal foreignKeys As DataRow) As String
        If foreignKeys Is Nothing Then Return ""
        Dim dijelovi As New System.Collections.Generic.List(Of String)
        For Each v As Object In foreignKeys.ItemArray
            If Not IsDBNull(v) AndAlso CStr(v).Trim() <> "" Then dijelovi.Add(CStr(v).Trim())
        Next
        If dijelovi.Count = 0 Then Return ""
        Return "(" & String.Join(" - ", dijelovi.ToArray()) & ")"
    End Function

    ''' <summary>
    ''' Points every control binding of the manager (made at design time against another instance of
    ''' the DataSet) at the same member of dataSet.
    ''' </summary>
    Public Shared Sub ChangeBinding(ByVal bindingManager As BindingManagerBase, ByVal dataSet As DataSet)
        Dim bindings As New ArrayList(bindingManager.Bindings)
        For Each b As Binding In bindings
            Dim c As Control = b.Control
            Dim clan As String = b.BindingMemberInfo.BindingMember
            c.DataBindings.Remove(b)
            c.DataBindings.Add(New Binding(b.PropertyName, dataSet, clan, b.FormattingEnabled, b.DataSourceUpdateMode, b.NullValue))
        Next
    End Sub

    ''' <summary>Replaces the empty new row of the table in target with the rows of source (all levels), as new rows to insert.</summary>
    Public Shared Sub CopyRows(ByVal source As DataSet, ByVal target As DataSet, ByVal tableName As String)
        target.Tables(tableName).Clear()
        For Each t As DataTable In source.Tables
            For Each red As DataRow In t.Rows
                target.Tables(t.TableName).Rows.Add(red.ItemArray)
            Next
        Next
    End Sub

    ''' <summary>Copies the extended properties (captions, descriptions) of every column to the same column in target.</summary>
    Public Shared Sub CopyAddColumnExtendedProperty(ByVal source As DataSet, ByVal target As DataSet)
        For Each t As DataTable In source.Tables
            If Not target.Tables.Contains(t.TableName) Then Continue For
            For Each c As DataColumn In t.Columns
                Dim ciljna As DataColumn = target.Tables(t.TableName).Columns(c.ColumnName)
                If ciljna Is Nothing Then Continue For
                For Each k As Object In c.ExtendedProperties.Keys
                    ciljna.ExtendedProperties(k) = c.ExtendedProperties(k)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Gives every required column without a default an empty one (0, False, "" or today), so a new
    ''' row can be ended before all its fields are typed in.
    ''' </summary>
    Public Shared Sub ChangeTablesDefaults(ByVal table As DataTable)
        For Each c As DataColumn In table.Columns
            If c.AllowDBNull OrElse c.AutoIncrement OrElse Not IsDBNull(c.DefaultValue) Then Continue For
            If c.DataType Is GetType(String) Then
                c.DefaultValue = ""
            ElseIf c.DataType Is GetType(Boolean) Then
                c.DefaultValue = False
            ElseIf c.DataType Is GetType(Date) Then
                c.DefaultValue = Today
            ElseIf c.DataType.IsPrimitive OrElse c.DataType Is GetType(Decimal) Then
                c.DefaultValue = Convert.ChangeType(0, c.DataType)
            End If
        Next
    End Sub

    ''' <summary>Puts the text, converted to the type, into the editor's Value, and writes it through to its binding.</summary>
    Public Shared Sub SetValue(ByVal editor As Object, ByVal vrijednost As String, ByVal tip As Type)
        editor.Value = Convert.ChangeType(vrijednost, tip)
        For Each b As Binding In CType(editor, Control).DataBindings
            b.WriteValue()
        Next
    End Sub

End Class
