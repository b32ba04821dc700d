' Hosts an editing dialog for one RSVRSTEOBRACUNA record, and the controller's Mode (Insert,
' Update or Delete) drives how it behaves. On load, the form builds its toolbar commands to suit
' the mode. For Update and Delete it then fills the controller from KeysRow, and finally it hands
' the controller to the embedded user control, which shows and checks the fields. Save commands
' from keys or the toolbar go through Confirm or ConfirmAndNew, which check required fields, let
' the user control confirm and then call the controller's Update. ConfirmAndNew swaps in a fresh
' Insert controller that keeps the foreign keys, so any later command acts on that new controller.
#Region "Imports"

Imports Vallevan
Imports System.Windows.Forms

#End Region

Public Class RSVRSTEOBRACUNAForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Caption of every message box raised through ShowMessage; it is set in the Load handler, so
    ''' it holds nothing before then.
    ''' </summary>
    Dim m_FrameworkDescription As String

    ''' <summary>
    ''' Starts with a controller in Insert mode. To edit or delete, a caller must replace the
    ''' controller or change its Mode, and supply KeysRow, before the form loads, because the Load
    ''' handler reads both.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_RSVRSTEOBRACUNAController = New RSVRSTEOBRACUNAController
        m_RSVRSTEOBRACUNAController.Mode = VallevanMode.Insert

    End Sub

    ''' <summary>
    ''' Order matters here: toolbar commands are picked from Mode first, the record is filled next,
    ''' and the user control receives the controller last, so LoadComponent works on filled data. If
    ''' the fill fails, the handler shows the message, sets DialogResult to Cancel and returns
    ''' before the user control is loaded.
    ''' </summary>
    Private Sub RSVRSTEOBRACUNAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Postavljanje naziva forme
        Me.Text = " R-Sm - Vrste obračuna " & FormHelperClass.GetDescription(Me.RSVRSTEOBRACUNAController.ForeignKeys)

        ' Postavljanje naziva frameworka
        m_FrameworkDescription = "R-Sm - Vrste obračuna"

        ' Dodavanje prevedenih naziva komandi
        Dim oSaveAndClose As Infragistics.Win.UltraWinToolbars.ButtonTool = _
            CType(ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool)

        ' The first tool on Main is reused in every mode; only its caption, customizer caption
        ' and, for delete, its image are changed here.
        If Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Delete Then
            'delete
            oSaveAndClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            oSaveAndClose.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            oSaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            ' SaveAndClose
            oSaveAndClose.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            oSaveAndClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            ' Save-and-new is offered only when inserting, matching the Shift+F3 branch in
            ' KeyDown, which also requires Insert mode.
            If Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Insert Then
                ' Dodavanje savdeanadnew
                Dim oSaveAndNew As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(oSaveAndNew)
                oSaveAndNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                oSaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")

                oSaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                ' The tool is registered in the manager's Tools first, and AddTool then places it
                ' on the toolbar by key, so this key string must equal the one tested in
                ' ToolClick.
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If

        End If

        ' Dodavanje komande close
        Dim oClose As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(oClose)
        oClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        oClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")


        oClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")


        ' Only Update and Delete load an existing row, keyed by IDRSVRSTEOBRACUNA in KeysRow. Only
        ' a Vallevan.Exception is caught, so other errors, such as CStr failing on a DBNull key,
        ' leave the handler.
        If Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Update OrElse Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Delete Then
            Try
                Me.RSVRSTEOBRACUNAController.Fill(CStr(Me.RSVRSTEOBRACUNAController.KeysRow("IDRSVRSTEOBRACUNA")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' Relation commands need a loaded parent row, so they are added in Update mode only; both
        ' RSMA actions later read row 0 of the filled table.
        If Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Update Then AddRelations()


        Me.RSVRSTEOBRACUNAFormUserControl1.RSVRSTEOBRACUNAController = Me.RSVRSTEOBRACUNAController
        Me.RSVRSTEOBRACUNAFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' The required-field check runs unless bezProvjereObveznihPolja is True, which the delete
    ''' paths pass so a record can be removed without its fields being valid. On success the form
    ''' either closes, or stays open and resumes the user control's binding for further edits. On
    ''' rejection it stays open, and binding is not resumed.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.RSVRSTEOBRACUNAFormUserControl1.ProvjeraObveznihPolja Then
            Exit Sub
        End If

        If Me.ConfirmForm Then
            If closeForm Then
                MyBase.Close()
            Else
                'Samo se resume-a binding
                Me.RSVRSTEOBRACUNAFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, the controller is replaced rather than reset. The new one is in
    ''' Insert mode, receives the old ForeignKeys, and gets the extended-property column settings
    ''' copied from the old data set before the user control reloads against it.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja AndAlso Not Me.RSVRSTEOBRACUNAFormUserControl1.ProvjeraObveznihPolja Then
            Exit Sub
        End If

        If Me.ConfirmForm Then
            ' Create new RSVRSTEOBRACUNAController
            Dim oRSVRSTEOBRACUNAController As New RSVRSTEOBRACUNAController
            oRSVRSTEOBRACUNAController.Mode = VallevanMode.Insert
            oRSVRSTEOBRACUNAController.ForeignKeys = Me.RSVRSTEOBRACUNAController.ForeignKeys

            ' Copy "additional" columns
            FormHelperClass.CopyAddColumnExtendedProperty(Me.RSVRSTEOBRACUNAController.DataSet, oRSVRSTEOBRACUNAController.DataSet)

            ' From here on, every method of the form that reads RSVRSTEOBRACUNAController works on
            ' the new, empty record.
            Me.RSVRSTEOBRACUNAController = oRSVRSTEOBRACUNAController

            ' Assign the new controller to the Form User control
            Me.RSVRSTEOBRACUNAFormUserControl1.RSVRSTEOBRACUNAController = Me.RSVRSTEOBRACUNAController

            ' Load component
            Me.RSVRSTEOBRACUNAFormUserControl1.LoadComponent()

        End If

    End Sub

    ''' <summary>
    ''' Returns False when the user control rejects the data or Update raises a Vallevan.Exception.
    ''' Any other exception propagates to the caller.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' Added 19/01/06 - zbog problema ostavrljivanja fokusa da bi se prebacio edit box u datagridju...
        Me.Form_Fill_Panel.Focus()

        ' End Add
        If Me.RSVRSTEOBRACUNAFormUserControl1.Confirm Then
            ' The controller is saved only after the user control accepts the data. A
            ' Vallevan.Exception is reported in a message box, and the False result keeps the form
            ' open in both Confirm and ConfirmAndNew.
            Try
                Me.RSVRSTEOBRACUNAController.Update()
                ' Return true
                Return True
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                ' Return false
                Return False
            End Try
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' F3 alone saves and closes. Shift+F3 saves and starts a new record, but only in Insert mode.
    ''' Delete confirms without the required-field check, only in Delete mode and with no modifier.
    ''' Escape hides the form and then closes it. Other combinations, for example Ctrl+F3, do
    ''' nothing.
    ''' </summary>
    Private Sub RSVRSTEOBRACUNAForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select
    End Sub


    ''' <summary>
    ''' Dispatches by tool key, so every case string must match a key given to a tool. "Save and
    ''' Close" passes the Delete-mode test as the skip flag, so deleting skips required fields while
    ''' saving checks them. "Save" confirms but keeps the form open.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                Confirm(True, Me.RSVRSTEOBRACUNAController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()

            ' Clicking the New or View popup tool itself only opens its menu.
            Case "New"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim temp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    temp.ShowPopup()
                End If

            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim temp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    temp.ShowPopup()
                End If
            ' Adds an RSMA record with row 0 of the loaded table as its parent, which relies on
            ' Update mode having filled that record.
            Case "RSMA"
                Me.RSVRSTEOBRACUNAController.AddRSMA(Me.RSVRSTEOBRACUNAController.RSVRSTEOBRACUNADataSet.RSVRSTEOBRACUNA(0))
            Case "ViewRSMA"
                ' Shows the RSMA list modally, filled through FillByIDRSVRSTEOBRACUNA with this
                ' record as the parent row, and disposes it once the dialog returns.
                Dim oForm As New RSMAWorkWith
                oForm.WorkWithController.FillByMethod = "FillByIDRSVRSTEOBRACUNA"
                oForm.WorkWithController.FillByRow = Me.RSVRSTEOBRACUNAController.RSVRSTEOBRACUNADataSet.RSVRSTEOBRACUNA(0)
                oForm.WorkWithController.AddTasks = True
                oForm.ShowDialog()
                oForm.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Every message is shown as an information box with a single OK button, titled with
    ''' m_FrameworkDescription.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Builds two segmented popups, New and View, each holding one RSMA command. Every tool is
    ''' first added to the manager's Tools and only then referenced from the toolbar or a popup. The
    ''' keys New, RSMA, View and ViewRSMA must match the cases in ToolClick.
    ''' </summary>
    Private Sub AddRelations()
        ' Get the main toolbar
        Dim oMainToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = Me.ultraToolbarsManager1.Toolbars("Main")

        ' Add new popup
        Dim oNewPopupMenu As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        oNewPopupMenu.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        oNewPopupMenu.SharedProps.Caption = m_Resources.GetString("captionNew")
        oNewPopupMenu.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        oNewPopupMenu.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {oNewPopupMenu})
        oMainToolbar.Tools.AddTool("New")

        ' Add relation
        Dim oRSMACommand As New Infragistics.Win.UltraWinToolbars.ButtonTool("RSMA")
        oRSMACommand.SharedProps.Caption = "RSMA"
        oRSMACommand.SharedProps.CustomizerCaption = "RSMA"
        oRSMACommand.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {oRSMACommand})
        oNewPopupMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {oRSMACommand})

        ' View
        Dim oViewPopupMenu As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        oViewPopupMenu.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        oViewPopupMenu.SharedProps.Caption = m_Resources.GetString("captionView")
        oViewPopupMenu.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        oViewPopupMenu.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {oViewPopupMenu})
        oMainToolbar.Tools.AddTool("View")

        ' Add relation view
        Dim oViewRSMACommand As New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRSMA")
        oViewRSMACommand.SharedProps.Caption = "RSMA"
        oViewRSMACommand.SharedProps.CustomizerCaption = "RSMA"
        oViewRSMACommand.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {oViewRSMACommand})
        oViewPopupMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {oViewRSMACommand})

    End Sub
#End Region


#Region " Developer area "
    Private m_RSVRSTEOBRACUNAController As RSVRSTEOBRACUNAController
    ''' <summary>
    ''' The setter only swaps the reference. The user control keeps its previous controller until it
    ''' is assigned again, as the Load handler and ConfirmAndNew do.
    ''' </summary>
    Public Property RSVRSTEOBRACUNAController() As RSVRSTEOBRACUNAController
        Get
            Return Me.m_RSVRSTEOBRACUNAController
        End Get
        Set(ByVal Value As RSVRSTEOBRACUNAController)
            m_RSVRSTEOBRACUNAController = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the shared Vallevan resource manager, not the form's own resources. Caption keys
    ''' must exist there.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#End Region


End Class
