Imports Vallevan

''' <summary>
''' What the master-data edit controls (a first-level table edited in bound editors, child tables
''' in grids) share: the mode, which editors may be changed in it, the new row, the keys handed on
''' to the child rows and the "set to empty" context menu. Editors are found by name: a lower-case
''' prefix and the column's name (textIDRADNIK, datePickerDATUMRODJENJA, checkAKTIVAN).
''' </summary>
Public Class GenericFormClass

    Private m_FrameworkDescription As String
    Private m_FirstLevelName As String
    Private m_TableName As String
    Private m_Mode As VallevanMode
    Private m_DataSet As DataSet
    Private m_Columns As DataColumnCollection
    Private m_Controls As Control.ControlCollection
    Private m_DataGrids As ArrayList
    Private m_AutoNumber As Boolean
    Private m_Level As Integer

    Public Sub New(ByVal frameworkDescription As String, ByVal firstLevelName As String, ByVal tableName As String, ByVal mode As VallevanMode, _
                   ByVal dataSet As DataSet, ByVal columns As DataColumnCollection, ByVal controls As Control.ControlCollection, _
                   ByVal dataGrids As ArrayList, ByVal autoNumber As Boolean, ByVal level As Integer)
        m_FrameworkDescription = frameworkDescription
        m_FirstLevelName = firstLevelName
        m_TableName = tableName
        m_Mode = mode
        m_DataSet = dataSet
        m_Columns = columns
        m_Controls = controls
        m_DataGrids = dataGrids
        m_AutoNumber = autoNumber
        m_Level = level
    End Sub

    Public Property Mode() As VallevanMode
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As VallevanMode)
            m_Mode = Value
        End Set
    End Property

    Public Function IsInsert() As Boolean
        Return m_Mode = VallevanMode.Insert
    End Function

    Public Function IsUpdate() As Boolean
        Return m_Mode = VallevanMode.Update
    End Function

    Public Function IsDelete() As Boolean
        Return m_Mode = VallevanMode.Delete
    End Function

    Private ReadOnly Property Tablica() As DataTable
        Get
            Return m_DataSet.Tables(m_TableName)
        End Get
    End Property

    ''' <summary>The first-level row being edited: the first row of the table, Nothing while it is empty.</summary>
    Private Function TekuciRed() As DataRow
        For Each r As DataRow In Tablica.Rows
            If r.RowState <> DataRowState.Deleted Then Return r
        Next
        Return Nothing
    End Function

    ''' <summary>The column an editor is bound to: the one whose name ends the editor's name after its prefix.</summary>
    Private Function StupacKontrole(ByVal kontrola As Object) As DataColumn
        Dim c As Control = TryCast(kontrola, Control)
        If c Is Nothing Then Return Nothing
        Dim ime As String = c.Name
        For Each col As DataColumn In m_Columns
            If ime.Length > col.ColumnName.Length AndAlso ime.EndsWith(col.ColumnName, StringComparison.OrdinalIgnoreCase) _
               AndAlso Char.IsLower(ime(0)) AndAlso Char.IsLower(ime(ime.Length - col.ColumnName.Length - 1)) Then Return col
        Next
        Return Nothing
    End Function

    Private Iterator Function SveKontrole(ByVal kontrole As Control.ControlCollection) As System.Collections.Generic.IEnumerable(Of Control)
        For Each c As Control In kontrole
            Yield c
            For Each d As Control In SveKontrole(c.Controls)
                Yield d
            Next
        Next
    End Function

    ''' <summary>
    ''' Delete shows everything read-only; update locks the key editors; insert leaves the key open
    ''' unless it is numbered automatically.
    ''' </summary>
    Public Sub FormLoadStyle()
        Dim kljuc As New ArrayList(Tablica.PrimaryKey)
        For Each c As Control In SveKontrole(m_Controls)
            Dim col As DataColumn = StupacKontrole(c)
            If col Is Nothing Then Continue For
            Select Case m_Mode
                Case VallevanMode.Delete
                    c.Enabled = False
                Case VallevanMode.Update
                    c.Enabled = Not kljuc.Contains(col)
                Case Else
                    c.Enabled = Not (kljuc.Contains(col) AndAlso m_AutoNumber)
            End Select
        Next
        For Each g As Control In m_DataGrids
            g.Enabled = m_Mode <> VallevanMode.Delete
        Next
    End Sub

    ''' <summary>
    ''' Sets a column of the row being edited (an empty text sets it to empty, DBNull) and shows the
    ''' value in the editors and labels of that column.
    ''' </summary>
    Public Sub SetValue(ByVal columnName As String, ByVal vrijednost As String)
        For Each c As Control In SveKontrole(m_Controls)
            Dim col As DataColumn = StupacKontrole(c)
            If col IsNot Nothing AndAlso String.Equals(col.ColumnName, columnName, StringComparison.OrdinalIgnoreCase) Then c.Text = vrijednost
        Next
        Dim red As DataRow = TekuciRed()
        If red Is Nothing Then Exit Sub
        If vrijednost = "" AndAlso Tablica.Columns(columnName).DataType IsNot GetType(String) Then
            red(columnName) = DBNull.Value
        Else
            red(columnName) = vrijednost
        End If
    End Sub

    ''' <summary>Fills the empty columns of a new row with their defaults.</summary>
    Public Sub SetDefaultValues(ByVal dataSet As DataSet)
        If Not IsInsert() Then Exit Sub
        Dim red As DataRow = TekuciRed()
        If red Is Nothing Then Exit Sub
        For Each col As DataColumn In red.Table.Columns
            If IsDBNull(red(col)) AndAlso Not IsDBNull(col.DefaultValue) Then red(col) = col.DefaultValue
        Next
    End Sub

    ''' <summary>Adds the new first-level row, taking the parent's keys from foreignKeys. A column tagged
    ''' "AddColumnName" names its counterpart: a new row's column names the parent column that feeds it (the
    ''' dialogs' relations); where none is, a parent column names the column it feeds (the lists'
    ''' relations), and an untagged one feeds the column of its own name.</summary>
    Public Sub CreateNewRow(ByVal dataSet As DataSet, ByVal foreignKeys As DataRow)
        Dim red As DataRow = dataSet.Tables(m_TableName).NewRow()
        If foreignKeys IsNot Nothing Then
            Dim oznaceni As Boolean = False
            For Each col As DataColumn In red.Table.Columns
                If col.ExtendedProperties.Contains("AddColumnName") AndAlso foreignKeys.Table.Columns.Contains(CStr(col.ExtendedProperties("AddColumnName"))) Then
                    red(col) = foreignKeys(CStr(col.ExtendedProperties("AddColumnName")))
                    oznaceni = True
                End If
            Next
            If Not oznaceni Then
                For Each col As DataColumn In foreignKeys.Table.Columns
                    Dim cilj As String = If(col.ExtendedProperties.Contains("AddColumnName"), CStr(col.ExtendedProperties("AddColumnName")), col.ColumnName)
                    If red.Table.Columns.Contains(cilj) Then red(cilj) = foreignKeys(col)
                Next
            End If
        End If
        dataSet.Tables(m_TableName).Rows.Add(red)
    End Sub

    ''' <summary>The child tables' key columns default to the first-level row's key, so new grid rows belong to it.</summary>
    Public Sub DataGridKeys(ByVal dataSet As DataSet)
        Dim red As DataRow = TekuciRed()
        If red Is Nothing Then Exit Sub
        For Each rel As DataRelation In dataSet.Relations
            If rel.ParentTable IsNot red.Table Then Continue For
            For i As Integer = 0 To rel.ParentColumns.Length - 1
                rel.ChildColumns(i).DefaultValue = red(rel.ParentColumns(i))
            Next
        Next
    End Sub

    ''' <summary>Ends the edit of a newly typed key; a key that is already in the table is reported.</summary>
    Public Sub KeyValidatedBase(ByVal dataSet As DataSet)
        Dim red As DataRow = TekuciRed()
        If red Is Nothing Then Exit Sub
        Try
            red.EndEdit()
            DataGridKeys(dataSet)
        Catch ex As ConstraintException
            MessageBox.Show("Zapis s tom šifrom već postoji.", m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>Entering a child grid commits the first-level row and hands its keys on.</summary>
    Public Sub DataGridEnterBase(ByVal dataSet As DataSet)
        KeyValidatedBase(dataSet)
    End Sub

    Public Sub CellChangedBase(ByVal dataSet As DataSet, ByVal sender As Object)
        DataGridKeys(dataSet)
    End Sub

    ''' <summary>The context menu's "empty" item sets the column of the editor it was opened on to DBNull.</summary>
    Public Sub SetNullItemClickBase(ByVal dataSet As DataSet, ByVal sender As Object)
        Dim stavka As MenuItem = TryCast(sender, MenuItem)
        If stavka Is Nothing Then Exit Sub
        Dim izbornik As ContextMenu = stavka.GetContextMenu()
        If izbornik Is Nothing Then Exit Sub
        Dim col As DataColumn = StupacKontrole(izbornik.SourceControl)
        Dim red As DataRow = TekuciRed()
        If col Is Nothing OrElse red Is Nothing Then Exit Sub
        red(col.ColumnName) = DBNull.Value
    End Sub

    ''' <summary>The "empty" item is offered only for columns that may be empty, and never while deleting.</summary>
    Public Sub ContextMenu1PopupBase(ByVal izbornik As ContextMenu, ByVal dataSet As DataSet)
        Dim col As DataColumn = StupacKontrole(izbornik.SourceControl)
        For Each stavka As MenuItem In izbornik.MenuItems
            stavka.Enabled = col IsNot Nothing AndAlso col.AllowDBNull AndAlso Not IsDelete()
        Next
    End Sub

    ''' <summary>The tooltip of an editor names its column (its caption).</summary>
    Public Sub MouseEnterTextBase(ByVal tip As ToolTip, ByVal dataSet As DataSet, ByVal sender As Object)
        Dim col As DataColumn = StupacKontrole(sender)
        If col Is Nothing Then Exit Sub
        tip.SetToolTip(CType(sender, Control), col.Caption)
    End Sub

End Class
