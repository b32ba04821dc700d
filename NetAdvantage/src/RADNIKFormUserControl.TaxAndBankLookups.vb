' Keeps the RADNIK record's lookup columns in step with the rows their keys point to in other
' tables. Each lookup field is reached in up to three ways. A button click runs a controller
' Select method and reads back its KeysRow. Validating the typed key loads the matching row
' through DataAdapterFactory. A view routine opens that table's own form preloaded with the
' current row. The row these produce goes to the matching UpdateValues method, the only code here
' that writes: it copies the key and its descriptive columns into row 0 of RADNIKDataSet.RADNIK
' and passes each one as text to m_BaseMethods.SetValue, or clears them when given Nothing. All of
' it assumes row 0 exists and is the record being edited.
#Region "Imports"
Option Strict On

Imports ZalbeNex
Imports ZalbeNex.BusinessLayerOD.OD
Imports Vallevan.Exceptions
Imports ZalbeNex.DataLayerOD
Imports ZalbeNex.DataLayerOD.MixedData
Imports Vallevan
Imports Vallevan.Resources
Imports Vallevan.Win
Imports System.ComponentModel

#End Region 'Imports

Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region "Members"

#End Region 'Members

#Region "Methods"

#Region " Prompt and view for foreign keys "


    ''' <summary>
    ''' Copies the key and name of the chosen row into the two OPCINARADA columns, or clears them
    ''' when result is Nothing. When clearing, the key column is set to an empty string, not DBNull,
    ''' while the name takes DBNull; SetValue gets an empty string for both.
    ''' </summary>
    Private Sub UpdateValuesOPCINAOPCINARADAIDOPCINE(ByVal result As DataRow)

        'popunjavanje kontrola

        If Not result Is Nothing Then
            ' Each value goes to two places: into the data row as is, and to
            ' m_BaseMethods.SetValue as text. A DBNull source value reaches SetValue as an empty
            ' string, since DBNull.ToString returns String.Empty.
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADAIDOPCINE") = result("IDOPCINE")
            m_BaseMethods.SetValue("OPCINARADAIDOPCINE", result("IDOPCINE").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADANAZIVOPCINE") = result("NAZIVOPCINE")
            m_BaseMethods.SetValue("OPCINARADANAZIVOPCINE", result("NAZIVOPCINE").ToString)
            ' EndEdit commits any edit open on the row, so the new values become its current
            ' version rather than a proposed one.
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            ' Any exception stops the clearing at the assignment that failed and is swallowed. The
            ' columns after it keep their old values, and EndEdit below still runs.
            Try
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADAIDOPCINE") = ""
                m_BaseMethods.SetValue("OPCINARADAIDOPCINE", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINARADANAZIVOPCINE") = DBNull.Value
                m_BaseMethods.SetValue("OPCINARADANAZIVOPCINE", "")

            Catch doe As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If


    End Sub
    ''' <summary>
    ''' Handles the editor button of the residence key box. Both arguments start empty, and the
    ''' chosen row is not taken from selectedRow.
    ''' </summary>
    Private Sub CallPromptOPCINAOPCINASTANOVANJAIDOPCINE(ByVal sender As Object, _
                         ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textOPCINASTANOVANJAIDOPCINE.EditorButtonClick

        Dim searchText As String = ""
        Dim selectedRow As DataRow = Nothing


        ' The Select call must run before KeysRow is read, since the row is taken from the
        ' controller only afterwards.
        RADNIKController.SelectOPCINAOPCINASTANOVANJAIDOPCINE(searchText, selectedRow)


        ' If KeysRow is Nothing here, the update clears the key and every OPCINASTANOVANJA column
        ' copied with it.
        Dim result As DataRow = RADNIKController.KeysRow
        UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(result)


    End Sub

    ''' <summary>
    ''' Opens the lookup table's own form in Update mode, preloaded with the row the current key
    ''' points to, then copies that form's first row back once the dialog closes. A DBNull key skips
    ''' the load, and so does a key the adapter reports as not found; in both cases the form gets
    ''' Nothing in KeysRow.
    ''' </summary>
    Private Sub CallViewOPCINAOPCINASTANOVANJAIDOPCINE(ByVal sender As Object, ByVal e As EventArgs)
        Dim newForm As OPCINAForm = New OPCINAForm
        newForm.OPCINAController = New OPCINAController
        newForm.OPCINAController.Mode = VallevanMode.Update

        Dim foundRow As DataRow = Nothing
        Dim currentRow As DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim lookupData As OPCINADataSet = New OPCINADataSet
        Try
            If Not currentRow("OPCINASTANOVANJAIDOPCINE") Is DBNull.Value Then
                ' For this adapter the stored key is converted to String. The SKUPPOREZAIDOPRINOSA
                ' and bank adapters below take Integer instead.
                DataAdapterFactory.GetOPCINADataAdapter.Fill(lookupData, CType(currentRow("OPCINASTANOVANJAIDOPCINE"), String))
            End If
        Catch e1 As DataNotFoundException
        End Try
        If lookupData.OPCINA.Rows.Count > 0 Then
            foundRow = lookupData.OPCINA.Rows(0)
        End If
        ' KeysRow is assigned before the form is shown. Nothing here means no row matched the
        ' current key.
        newForm.OPCINAController.KeysRow = foundRow

        ' ShowDialog blocks until the form closes. Its DialogResult is not checked: whatever row
        ' is first in the form's data set at that point is copied back. An empty data set leaves
        ' the RADNIK row untouched.
        newForm.ShowDialog()

        If newForm.OPCINAController.OPCINADataSet.OPCINA.Rows.Count > 0 Then
            Dim result As DataRow = newForm.OPCINAController.OPCINADataSet.OPCINA.Rows(0)
            UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(result)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here,
        ' after its data set has been read.
        newForm.Dispose()
    End Sub


    ''' <summary>
    ''' Runs when the residence key box validates. The trimmed text is looked up. A blank box, or a
    ''' key with no match, leaves result as Nothing, which clears the key and every column copied
    ''' with it. e.Cancel is not set, so focus is not held here and an unknown key is erased rather
    ''' than rejected.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceOPCINAOPCINASTANOVANJAIDOPCINE(ByVal sender As Object, _
                                     ByVal e As CancelEventArgs) Handles textOPCINASTANOVANJAIDOPCINE.Validating
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused


        Dim result As DataRow = Nothing
        Dim lookupData As OPCINADataSet = New OPCINADataSet
        Try
            If textOPCINASTANOVANJAIDOPCINE.Text.Trim <> "" Then

                ' The text reaches this adapter as a String, so no conversion can fail and only
                ' DataNotFoundException is caught.
                DataAdapterFactory.GetOPCINADataAdapter.Fill(lookupData, textOPCINASTANOVANJAIDOPCINE.Text.Trim())

            End If
        Catch e1 As DataNotFoundException
        End Try
        ' When the lookup returns rows, only the first one is used.
        If lookupData.OPCINA.Rows.Count > 0 Then
            result = lookupData.OPCINA.Rows(0)
        End If
        UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(result)
    End Sub

    ''' <summary>
    ''' Works like the OPCINARADA version but also copies PRIREZ, VBDIOPCINA and ZRNOPCINA. On
    ''' success all five columns are set from a single lookup row.
    ''' </summary>
    Private Sub UpdateValuesOPCINAOPCINASTANOVANJAIDOPCINE(ByVal result As DataRow)

        'popunjavanje kontrola

        If Not result Is Nothing Then
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAIDOPCINE") = result("IDOPCINE")
            m_BaseMethods.SetValue("OPCINASTANOVANJAIDOPCINE", result("IDOPCINE").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJANAZIVOPCINE") = result("NAZIVOPCINE")
            m_BaseMethods.SetValue("OPCINASTANOVANJANAZIVOPCINE", result("NAZIVOPCINE").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAPRIREZ") = result("PRIREZ")
            m_BaseMethods.SetValue("OPCINASTANOVANJAPRIREZ", result("PRIREZ").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAVBDIOPCINA") = result("VBDIOPCINA")
            m_BaseMethods.SetValue("OPCINASTANOVANJAVBDIOPCINA", result("VBDIOPCINA").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAZRNOPCINA") = result("ZRNOPCINA")
            m_BaseMethods.SetValue("OPCINASTANOVANJAZRNOPCINA", result("ZRNOPCINA").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            Try
                ' When clearing, the key becomes an empty string while the four copied columns
                ' take DBNull.
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAIDOPCINE") = ""
                m_BaseMethods.SetValue("OPCINASTANOVANJAIDOPCINE", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJANAZIVOPCINE") = DBNull.Value
                m_BaseMethods.SetValue("OPCINASTANOVANJANAZIVOPCINE", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAPRIREZ") = DBNull.Value
                m_BaseMethods.SetValue("OPCINASTANOVANJAPRIREZ", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAVBDIOPCINA") = DBNull.Value
                m_BaseMethods.SetValue("OPCINASTANOVANJAVBDIOPCINA", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("OPCINASTANOVANJAZRNOPCINA") = DBNull.Value
                m_BaseMethods.SetValue("OPCINASTANOVANJAZRNOPCINA", "")

            Catch doe As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If


    End Sub


    ''' <summary>
    ''' Same prompt sequence as the residence key, for the SKUPPOREZAIDOPRINOSA key box. The result
    ''' comes from KeysRow after Select returns.
    ''' </summary>
    Private Sub CallPromptSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal sender As Object, _
                         ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.EditorButtonClick

        Dim searchText As String = ""
        Dim selectedRow As DataRow = Nothing


        RADNIKController.SelectSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(searchText, selectedRow)


        Dim result As DataRow = RADNIKController.KeysRow
        UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(result)


    End Sub

    ''' <summary>
    ''' Same view sequence as the residence key, but the stored key is converted to Integer. A
    ''' stored 0, the value used for none, is not DBNull, so it is still passed to the adapter. If
    ''' that finds nothing, the form opens with KeysRow as Nothing.
    ''' </summary>
    Private Sub CallViewSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal sender As Object, ByVal e As EventArgs)
        Dim newForm As SKUPPOREZAIDOPRINOSAForm = New SKUPPOREZAIDOPRINOSAForm
        newForm.SKUPPOREZAIDOPRINOSAController = New SKUPPOREZAIDOPRINOSAController
        newForm.SKUPPOREZAIDOPRINOSAController.Mode = VallevanMode.Update

        Dim foundRow As DataRow = Nothing
        Dim currentRow As DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim lookupData As SKUPPOREZAIDOPRINOSADataSet = New SKUPPOREZAIDOPRINOSADataSet
        Try
            If Not currentRow("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") Is DBNull.Value Then
                DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Fill(lookupData, CType(currentRow("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA"), Integer))
            End If
        Catch e1 As DataNotFoundException
        End Try
        If lookupData.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            foundRow = lookupData.SKUPPOREZAIDOPRINOSA.Rows(0)
        End If
        newForm.SKUPPOREZAIDOPRINOSAController.KeysRow = foundRow

        newForm.ShowDialog()

        If newForm.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            Dim result As DataRow = newForm.SKUPPOREZAIDOPRINOSAController.SKUPPOREZAIDOPRINOSADataSet.SKUPPOREZAIDOPRINOSA.Rows(0)
            UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(result)
        End If
        newForm.Dispose()
    End Sub


    ''' <summary>
    ''' Validates the SKUPPOREZAIDOPRINOSA key box. The text must convert to Integer before the
    ''' lookup can run.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal sender As Object, _
                                     ByVal e As CancelEventArgs) Handles textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Validating
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused


        Dim result As DataRow = Nothing
        Dim lookupData As SKUPPOREZAIDOPRINOSADataSet = New SKUPPOREZAIDOPRINOSADataSet
        Try
            If textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text.Trim <> "" Then

                ' For example, " 12 " trims to "12" and converts to 12. Text such as "12a" throws
                ' InvalidCastException, which is caught. The lookup data then stays empty, so the
                ' key is reset to 0 below.
                DataAdapterFactory.GetSKUPPOREZAIDOPRINOSADataAdapter.Fill(lookupData, CType(textRADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA.Text.Trim(), Integer))

            End If
        Catch e1 As DataNotFoundException
        Catch e2 As InvalidCastException
        End Try
        If lookupData.SKUPPOREZAIDOPRINOSA.Rows.Count > 0 Then
            result = lookupData.SKUPPOREZAIDOPRINOSA.Rows(0)
        End If
        ' result is Nothing for blank, non-numeric or unmatched text alike, so all three reset the
        ' key the same way.
        UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(result)
    End Sub

    ''' <summary>
    ''' Copies the key and name from the chosen row. On Nothing it sets the key to 0 and the name to
    ''' DBNull, while SetValue receives "0" and an empty string.
    ''' </summary>
    Private Sub UpdateValuesSKUPPOREZAIDOPRINOSARADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA(ByVal result As DataRow)

        'popunjavanje kontrola

        If Not result Is Nothing Then
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = result("IDSKUPPOREZAIDOPRINOSA")
            m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", result("IDSKUPPOREZAIDOPRINOSA").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = result("NAZIVSKUPPOREZAIDOPRINOSA")
            m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA", result("NAZIVSKUPPOREZAIDOPRINOSA").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            Try
                ' The key takes no null: 0, the editor's empty value, stands for none.
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA") = 0
                m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSIDSKUPPOREZAIDOPRINOSA", "0")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA") = DBNull.Value
                m_BaseMethods.SetValue("RADNIKPOREZIDOPRINOSNAZIVSKUPPOREZAIDOPRINOSA", "")

            Catch doe As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If


    End Sub


    ''' <summary>
    ''' Prompt sequence for the bank key box: Select first, then KeysRow.
    ''' </summary>
    Private Sub CallPromptBANKEIDBANKE(ByVal sender As Object, _
                         ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBANKE.EditorButtonClick

        Dim searchText As String = ""
        Dim selectedRow As DataRow = Nothing


        RADNIKController.SelectBANKEIDBANKE(searchText, selectedRow)


        Dim result As DataRow = RADNIKController.KeysRow
        UpdateValuesBANKEIDBANKE(result)


    End Sub

    ''' <summary>
    ''' View sequence for the bank key. The stored key is converted to Integer, and a stored 0 is
    ''' looked up like any other value.
    ''' </summary>
    Private Sub CallViewBANKEIDBANKE(ByVal sender As Object, ByVal e As EventArgs)
        Dim newForm As BANKEForm = New BANKEForm
        newForm.BANKEController = New BANKEController
        newForm.BANKEController.Mode = VallevanMode.Update

        Dim foundRow As DataRow = Nothing
        Dim currentRow As DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim lookupData As BANKEDataSet = New BANKEDataSet
        Try
            If Not currentRow("IDBANKE") Is DBNull.Value Then
                DataAdapterFactory.GetBANKEDataAdapter.Fill(lookupData, CType(currentRow("IDBANKE"), Integer))
            End If
        Catch e1 As DataNotFoundException
        End Try
        If lookupData.BANKE.Rows.Count > 0 Then
            foundRow = lookupData.BANKE.Rows(0)
        End If
        newForm.BANKEController.KeysRow = foundRow

        newForm.ShowDialog()

        If newForm.BANKEController.BANKEDataSet.BANKE.Rows.Count > 0 Then
            Dim result As DataRow = newForm.BANKEController.BANKEDataSet.BANKE.Rows(0)
            UpdateValuesBANKEIDBANKE(result)
        End If
        newForm.Dispose()
    End Sub


    ''' <summary>
    ''' Validates the bank key box using the same Integer conversion as the SKUPPOREZAIDOPRINOSA
    ''' box. Blank, non-numeric and unmatched text all reset the bank columns.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceBANKEIDBANKE(ByVal sender As Object, _
                                     ByVal e As CancelEventArgs) Handles textIDBANKE.Validating
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused


        Dim result As DataRow = Nothing
        Dim lookupData As BANKEDataSet = New BANKEDataSet
        Try
            If textIDBANKE.Text.Trim <> "" Then

                DataAdapterFactory.GetBANKEDataAdapter.Fill(lookupData, CType(textIDBANKE.Text.Trim(), Integer))

            End If
        Catch e1 As DataNotFoundException
        Catch e2 As InvalidCastException
        End Try
        If lookupData.BANKE.Rows.Count > 0 Then
            result = lookupData.BANKE.Rows(0)
        End If
        UpdateValuesBANKEIDBANKE(result)
    End Sub

    ''' <summary>
    ''' Copies six columns from one bank row: the key, the three names, VBDIBANKE and ZRNBANKE. On
    ''' Nothing it sets the key to 0 and the other five columns to DBNull.
    ''' </summary>
    Private Sub UpdateValuesBANKEIDBANKE(ByVal result As DataRow)

        'popunjavanje kontrola

        If Not result Is Nothing Then
            ' The editor receives the same values as text. A bank row with an empty NAZIVBANKE2 or
            ' NAZIVBANKE3 passes an empty string for that column.
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBANKE") = result("IDBANKE")
            m_BaseMethods.SetValue("IDBANKE", result("IDBANKE").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBANKE1") = result("NAZIVBANKE1")
            m_BaseMethods.SetValue("NAZIVBANKE1", result("NAZIVBANKE1").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBANKE2") = result("NAZIVBANKE2")
            m_BaseMethods.SetValue("NAZIVBANKE2", result("NAZIVBANKE2").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBANKE3") = result("NAZIVBANKE3")
            m_BaseMethods.SetValue("NAZIVBANKE3", result("NAZIVBANKE3").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("VBDIBANKE") = result("VBDIBANKE")
            m_BaseMethods.SetValue("VBDIBANKE", result("VBDIBANKE").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("ZRNBANKE") = result("ZRNBANKE")
            m_BaseMethods.SetValue("ZRNBANKE", result("ZRNBANKE").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            Try
                ' The key takes no null: 0, the editor's empty value, stands for none.
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBANKE") = 0
                m_BaseMethods.SetValue("IDBANKE", "0")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBANKE1") = DBNull.Value
                m_BaseMethods.SetValue("NAZIVBANKE1", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBANKE2") = DBNull.Value
                m_BaseMethods.SetValue("NAZIVBANKE2", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBANKE3") = DBNull.Value
                m_BaseMethods.SetValue("NAZIVBANKE3", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("VBDIBANKE") = DBNull.Value
                m_BaseMethods.SetValue("VBDIBANKE", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("ZRNBANKE") = DBNull.Value
                m_BaseMethods.SetValue("ZRNBANKE", "")

            Catch doe As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If


    End Sub


    ''' <summary>
    ''' Prompt sequence for the BENEFICIRANI key box, reading KeysRow once Select has returned.
    ''' </summary>
    Private Sub CallPromptBENEFICIRANIIDBENEFICIRANI(ByVal sender As Object, _
                         ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDBENEFICIRANI.EditorButtonClick

        Dim searchText As String = ""
        Dim selectedRow As DataRow = Nothing


        RADNIKController.SelectBENEFICIRANIIDBENEFICIRANI(searchText, selectedRow)


        Dim result As DataRow = RADNIKController.KeysRow
        UpdateValuesBENEFICIRANIIDBENEFICIRANI(result)


    End Sub

    ''' <summary>
    ''' View sequence for the BENEFICIRANI key. The stored key is passed as a String, as for the
    ''' OPCINA keys.
    ''' </summary>
    Private Sub CallViewBENEFICIRANIIDBENEFICIRANI(ByVal sender As Object, ByVal e As EventArgs)
        Dim newForm As BENEFICIRANIForm = New BENEFICIRANIForm
        newForm.BENEFICIRANIController = New BENEFICIRANIController
        newForm.BENEFICIRANIController.Mode = VallevanMode.Update

        Dim foundRow As DataRow = Nothing
        Dim currentRow As DataRow = Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)
        Dim lookupData As BENEFICIRANIDataSet = New BENEFICIRANIDataSet
        Try
            If Not currentRow("IDBENEFICIRANI") Is DBNull.Value Then
                DataAdapterFactory.GetBENEFICIRANIDataAdapter.Fill(lookupData, CType(currentRow("IDBENEFICIRANI"), String))
            End If
        Catch e1 As DataNotFoundException
        End Try
        If lookupData.BENEFICIRANI.Rows.Count > 0 Then
            foundRow = lookupData.BENEFICIRANI.Rows(0)
        End If
        newForm.BENEFICIRANIController.KeysRow = foundRow

        newForm.ShowDialog()

        If newForm.BENEFICIRANIController.BENEFICIRANIDataSet.BENEFICIRANI.Rows.Count > 0 Then
            Dim result As DataRow = newForm.BENEFICIRANIController.BENEFICIRANIDataSet.BENEFICIRANI.Rows(0)
            UpdateValuesBENEFICIRANIIDBENEFICIRANI(result)
        End If
        newForm.Dispose()
    End Sub


    ''' <summary>
    ''' Validates the BENEFICIRANI key box. The trimmed text goes to the adapter as a String, so
    ''' only DataNotFoundException needs catching.
    ''' </summary>
    Private Sub CheckForeignKeyValueExistanceBENEFICIRANIIDBENEFICIRANI(ByVal sender As Object, _
                                     ByVal e As CancelEventArgs) Handles textIDBENEFICIRANI.Validating
        If m_BaseMethods.IsDelete Then Exit Sub ' in a delete the row is gone, or marked deleted if the delete was refused


        Dim result As DataRow = Nothing
        Dim lookupData As BENEFICIRANIDataSet = New BENEFICIRANIDataSet
        Try
            If textIDBENEFICIRANI.Text.Trim <> "" Then

                DataAdapterFactory.GetBENEFICIRANIDataAdapter.Fill(lookupData, textIDBENEFICIRANI.Text.Trim())

            End If
        Catch e1 As DataNotFoundException
        End Try
        If lookupData.BENEFICIRANI.Rows.Count > 0 Then
            result = lookupData.BENEFICIRANI.Rows(0)
        End If
        UpdateValuesBENEFICIRANIIDBENEFICIRANI(result)
    End Sub

    ''' <summary>
    ''' Copies the BENEFICIRANI key and name. Unlike the other keys, a cleared BENEFICIRANI key
    ''' becomes DBNull rather than an empty string or 0.
    ''' </summary>
    Private Sub UpdateValuesBENEFICIRANIIDBENEFICIRANI(ByVal result As DataRow)

        'popunjavanje kontrola

        If Not result Is Nothing Then
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBENEFICIRANI") = result("IDBENEFICIRANI")
            m_BaseMethods.SetValue("IDBENEFICIRANI", result("IDBENEFICIRANI").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBENEFICIRANI") = result("NAZIVBENEFICIRANI")
            m_BaseMethods.SetValue("NAZIVBENEFICIRANI", result("NAZIVBENEFICIRANI").ToString)
            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        Else
            Try
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("IDBENEFICIRANI") = DBNull.Value
                m_BaseMethods.SetValue("IDBENEFICIRANI", "")
                Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0)("NAZIVBENEFICIRANI") = DBNull.Value
                m_BaseMethods.SetValue("NAZIVBENEFICIRANI", "")

            Catch doe As Exception
            End Try

            Me.RADNIKController.RADNIKDataSet.RADNIK.Rows(0).EndEdit()
        End If


    End Sub


    ''' <summary>
    ''' Prompt sequence for the TITULA key box. The controller's Select runs first and KeysRow is
    ''' read only after it, so the two calls must stay in this order.
    ''' </summary>
    Private Sub CallPromptTITULAIDTITULA(ByVal sender As Object, _
                         ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles textIDTITULA.EditorButtonClick

        Dim searchText As String = ""
        Dim selectedRow As DataRow = Nothing


        RADNIKController.SelectTITULAIDTITULA(searchText, selectedRow)


        Dim result As DataRow = RADNIKController.KeysRow
        UpdateValuesTITULAIDTITULA(result)


    End Sub

#End Region

#End Region 'Methods
End Class 'RADNIKFormUserControl
