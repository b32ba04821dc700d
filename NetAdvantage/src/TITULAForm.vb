' Hosts one TITULA record for insert, update or delete, with TITULAController holding the data and
' TITULAFormUserControl1 showing it. Load builds the toolbar from the controller's Mode, fills the
' controller for Update or Delete, and only then hands it to the user control and calls
' LoadComponent. Toolbar clicks and keys all lead to Confirm or ConfirmAndNew, which both save
' through ConfirmForm. Mode must be set before the form loads, because Load reads it to decide
' buttons, data fill and relation menus.
Imports ValleVan.Xml
Imports System.Windows.Forms
Imports NetAdvantage.Controls
Imports ValleVan.Win.NetAdvantage.Helper
Partial Public Class TITULAForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set during Load and used as the caption of every message box raised by ShowMessage.
    ''' </summary>
    Private m_FrameworkDescription As String
    Private m_TITULAController As TITULAController
    ''' <summary>
    ''' Source of the localized toolbar captions, looked up by key through GetString.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' A new form starts with its own controller in Insert mode; callers replace the controller or
    ''' its Mode through the property before showing the form.
    ''' </summary>
    Public Sub New()

        Me.InitializeComponent()
        Me.m_TITULAController = New TITULAController
        Me.m_TITULAController.Mode = VallevanMode.Insert

    End Sub
    ''' <summary>
    ''' The setter only swaps the field; the user control keeps its old reference until it is
    ''' reassigned, as ConfirmAndNew does.
    ''' </summary>
    Public Property TITULAController() As TITULAController
        Get
            Return Me.m_TITULAController
        End Get
        Set(ByVal Value As TITULAController)
            Me.m_TITULAController = Value
        End Set
    End Property

    Private Sub TITULAForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Text = " Titule " & FormHelperClass.GetDescription(TITULAController.ForeignKeys)
        Me.m_FrameworkDescription = "Titule"


        Dim tool As Infragistics.Win.UltraWinToolbars.ButtonTool
        ' The first tool on the "Main" toolbar is taken as the save-and-close button; in Delete
        ' mode it is relabelled as the delete action.
        Dim saveandcloseTool As Infragistics.Win.UltraWinToolbars.ButtonTool = Me.ultraToolbarsManager1.Toolbars("Main").Tools(0)
        If Me.TITULAController.Mode = VallevanMode.Delete Then
            saveandcloseTool.SharedProps.AppearancesSmall.Appearance.Image = 1
            saveandcloseTool.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            saveandcloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")

        Else
            saveandcloseTool.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            saveandcloseTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            ' Save-and-new exists only for inserts, matching KeyDown, which accepts Shift+F3 only
            ' in Insert mode.
            If Me.TITULAController.Mode = VallevanMode.Insert Then
                tool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ultraToolbarsManager1.Tools.Add(tool)
                tool.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                tool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                tool.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If


        End If

        ' The Close button is added in every mode, after any mode-specific buttons.
        tool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(tool)
        tool.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        tool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        tool.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Existing records are loaded by the IDTITULA key; on a Vallevan.Exception the message is
        ' shown, DialogResult becomes Cancel and Load returns before the user control is given any
        ' data.
        If Me.TITULAController.Mode = VallevanMode.Update OrElse Me.TITULAController.Mode = VallevanMode.Delete Then
            Try
                Me.TITULAController.Fill(Me.TITULAController.KeysRow("IDTITULA"))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return

            End Try
        End If
        ' Relation menus need the loaded row TITULA(0), so they are added only when updating.
        If Me.TITULAController.Mode = VallevanMode.Update Then AddRelations()

        ' The controller must be assigned before LoadComponent so the component loads from the
        ' filled data.
        Me.TITULAFormUserControl1.TITULAController = Me.TITULAController

        Me.TITULAFormUserControl1.LoadComponent()


    End Sub

    ''' <summary>
    ''' With closeForm False the form stays open and the user control resumes binding after the
    ''' update. Passing True as the second argument skips the required-field check, which delete
    ''' paths use.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If bezProvjereObveznihPolja = False Then
            If Not TITULAFormUserControl1.ProvjeraObveznihPolja Then
                Exit Sub
            End If

        End If

        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                Me.TITULAFormUserControl1.ResumeBindingPostUpdate()

            End If

        End If

    End Sub
    ''' <summary>
    ''' After a successful save, a fresh Insert controller replaces the current one. It carries over
    ''' ForeignKeys and copies column extended properties from the old DataSet, so the next record
    ''' keeps the same parent context. The toolbar is not rebuilt, which stays consistent because
    ''' the mode remains Insert.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If bezProvjereObveznihPolja = False Then
            If Not TITULAFormUserControl1.ProvjeraObveznihPolja Then
                Exit Sub
            End If

        End If

        If Me.ConfirmForm Then
            Dim TITULACont As New TITULAController
            TITULACont.Mode = VallevanMode.Insert
            TITULACont.ForeignKeys = Me.TITULAController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.TITULAController.DataSet, TITULACont.DataSet)
            Me.TITULAController = TITULACont
            Me.TITULAFormUserControl1.TITULAController = Me.TITULAController
            Me.TITULAFormUserControl1.LoadComponent()
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when both the user control's Confirm and the controller's Update succeed;
    ''' callers close or reset the form only on True.
    ''' </summary>
    Private Function ConfirmForm() As Boolean

        ' Focus moves to the fill panel first so the control being edited loses focus before its
        ' values are confirmed.
        Form_Fill_Panel.Focus()

        ' A False result from the user control stops the save before Update is reached.
        If Not TITULAFormUserControl1.Confirm Then
            Return False
        End If

        Try
            ' Update runs only after the user control's Confirm succeeds. A Vallevan.Exception is
            ' shown and returns False, which leaves the form open; other exceptions propagate.
            Me.TITULAController.Update()
        Catch ex As Vallevan.Exception
            ShowMessage(ex.Message)
            Return False
        End Try

        Return True

    End Function

    Private Sub TITULAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode


            Case Keys.F3

                ' F3 saves and closes; Shift+F3 in Insert mode saves and starts a new record.
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.TITULAController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If

            ' The Delete key acts only in Delete mode with no modifiers, and it confirms without
            ' the required-field check.
            Case Keys.Delete

                If Me.TITULAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If

            ' Escape closes the form in any mode without saving.
            Case Keys.Escape

                Me.Visible = False
                Me.Close()

        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        ' Keys match the tools created in Load and AddRelations; "Save and Close" skips the
        ' required-field check only in Delete mode, like the Delete key.
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                Confirm(True, Me.TITULAController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' Clicking the main part of a segmented popup opens its menu rather than doing
                ' nothing.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popup As Infragistics.Win.UltraWinToolbars.PopupMenuTool = e.Tool
                    popup.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popup As Infragistics.Win.UltraWinToolbars.PopupMenuTool = e.Tool
                    popup.ShowPopup()
                End If
            Case "RADNIK"
                ' Adds a RADNIK for the current TITULA row; this button exists only in Update
                ' mode, where TITULA(0) has been filled.
                Me.TITULAController.AddRADNIK(Me.TITULAController.TITULADataSet.TITULA(0))
            Case "ViewRADNIK"
                ' Opens a modal list of RADNIK rows filtered through FillByIDTITULA on the current
                ' row, and disposes it once the dialog closes.
                Dim WW As New RADNIKWorkWith
                WW.WorkWithController.FillByMethod = "FillByIDTITULA"
                WW.WorkWithController.FillByRow = Me.TITULAController.TITULADataSet.TITULA(0)
                WW.WorkWithController.AddTasks = True

                WW.ShowDialog()
                WW.Dispose()

        End Select
    End Sub
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Builds segmented "New" and "View" popups, each holding one RADNIK button. Each tool is first
    ''' added to the manager's Tools collection, then placed on the toolbar by key or inside its
    ''' popup. Both buttons share the caption "RADNIK" but use the keys "RADNIK" and "ViewRADNIK",
    ''' which ToolClick uses to tell adding from viewing.
    ''' </summary>
    Private Sub AddRelations()
        Dim tool As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim popupTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")
        popupTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        popupTool.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        popupTool.SharedProps.Caption = m_Resources.GetString("captionNew")
        popupTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        popupTool.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupTool})
        toolbar.Tools.AddTool("New")

        tool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RADNIK")
        tool.SharedProps.Caption = "RADNIK"
        tool.SharedProps.CustomizerCaption = "RADNIK"
        tool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {tool})
        popupTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {tool})
        ' The popupTool variable is reused for the "View" popup once the "New" popup is complete.
        popupTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        popupTool.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        popupTool.SharedProps.Caption = m_Resources.GetString("captionView")
        popupTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        popupTool.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupTool})
        toolbar.Tools.AddTool("View")

        tool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRADNIK")
        tool.SharedProps.Caption = "RADNIK"
        tool.SharedProps.CustomizerCaption = "RADNIK"
        tool.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {tool})
        popupTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {tool})
    End Sub

End Class
