' Edits one STRUKA record through a STRUKAController that the form shares with
' STRUKAFormUserControl1. On load it builds the toolbar from the controller's Mode (Insert, Update
' or Delete). For Update and Delete it also fills the controller from KeysRow, and in Update it
' adds the RADNIK New/View menus. It then hands the controller to the user control and calls
' LoadComponent. Keys and toolbar clicks both lead to Confirm or ConfirmAndNew, which check
' required fields and then save through ConfirmForm. Because ConfirmAndNew swaps in a new
' controller, the user control must be given it and reloaded each time.
Option Strict On
Option Explicit On
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Vallevan
Imports Vallevan.Resources


Public Class STRUKAForm

    ''' <summary>
    ''' Set to "Struke" in Load and used by ShowMessage as the caption of every message box.
    ''' </summary>
    Private m_FrameworkDescription As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_STRUKAController = New STRUKAController()
        ' The form defaults to Insert. A caller that wants Update or Delete must set Mode, and
        ' KeysRow, through the STRUKAController property before the form loads, because Load reads
        ' Mode to build the toolbar and decide whether to fill.
        m_STRUKAController.Mode = VallevanMode.Insert

    End Sub

#Region " FORM "

    'controller
    Private m_STRUKAController As STRUKAController
    ''' <summary>
    ''' Source of the localized captions read with GetString, such as "captionSaveAndClose" and
    ''' "captionNew".
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

    ''' <summary>
    ''' Setting this does not update STRUKAFormUserControl1. ConfirmAndNew therefore assigns the
    ''' controller to the user control itself and reloads it.
    ''' </summary>
    Public Property STRUKAController() As STRUKAController
        Get
            Return Me.m_STRUKAController
        End Get
        Set(ByVal Value As STRUKAController)
            Me.m_STRUKAController = Value
        End Set
    End Property

    Private Sub STRUKAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' The title adds a description built from the controller's ForeignKeys to the fixed text
        ' "Struke".
        Me.Text = " Struke " + FormHelperClass.GetDescription(Me.STRUKAController.ForeignKeys)
        Me.m_FrameworkDescription = "Struke"

        'toolbar
        'u Load proceduri se dodaju i pune samo svi koji su jedinstveni za ovu formu

        'save and close
        Dim buttonToolSaveAndClose As ButtonTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)
        ' The first tool keeps its key "Save and Close", so in Delete mode the relabelled button
        ' still reaches Confirm in ToolClick, without the required-field check, as with the Delete key.
        If Me.STRUKAController.Mode = VallevanMode.Delete Then
            ' In Delete mode the first tool is relabelled and given image 1, the same image the
            ' Close tool uses.
            buttonToolSaveAndClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            buttonToolSaveAndClose.SharedProps.Caption = "Delete - " + Me.m_Resources.GetString("captiondelete")
            buttonToolSaveAndClose.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captiondelete")
        Else
            buttonToolSaveAndClose.SharedProps.Caption = "F3 - " + Me.m_Resources.GetString("captionSaveAndClose")
            buttonToolSaveAndClose.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndClose")

            ' Save and New exists only in Insert mode. This matches the Shift+F3 check in
            ' STRUKAForm_KeyDown, so the button and the shortcut are offered together.
            If Me.STRUKAController.Mode = VallevanMode.Insert Then
                Dim buttonToolSaveAndNew As New ButtonTool("SaveAndNew")
                ' The tool is added to the manager's Tools collection first, because the toolbar's
                ' AddTool places an instance of an already registered tool by its key.
                Me.ultraToolbarsManager1.Tools.Add(buttonToolSaveAndNew)
                buttonToolSaveAndNew.SharedProps.Caption = "Shift+F3 - " + Me.m_Resources.GetString("captionSaveAndNew")
                buttonToolSaveAndNew.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionSaveAndNew")
                buttonToolSaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Close is added in every mode after the save tools, so it ends up last on the Main
        ' toolbar.
        Dim buttonToolClose As New ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(buttonToolClose)
        buttonToolClose.SharedProps.Caption = "Esc - " + Me.m_Resources.GetString("captionCloseweb")
        buttonToolClose.SharedProps.CustomizerCaption = Me.m_Resources.GetString("captionCloseweb")
        buttonToolClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        'fill
        If ((Me.STRUKAController.Mode = VallevanMode.Update) OrElse _
            (Me.STRUKAController.Mode = VallevanMode.Delete)) Then
            Try
                ' KeysRow must hold an IDSTRUKA that converts to Integer. On a Vallevan.Exception
                ' the message is shown and the form closes.
                Me.STRUKAController.Fill(CType(Me.STRUKAController.KeysRow("IDSTRUKA"), Integer))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Me.DialogResult = DialogResult.Cancel
                ' Returning here skips handing the controller to the user control, so nothing is
                ' loaded for a record that could not be filled.
                Return
            End Try
        End If
        ' The New/View menus act on STRUKADataSet.STRUKA(0), the row that Fill has just loaded.
        ' They are added only in Update mode, not in Delete mode, even though the row is filled
        ' there too.
        If Me.STRUKAController.Mode = VallevanMode.Update Then AddRelations()

        'load control
        Me.STRUKAFormUserControl1.STRUKAController = Me.STRUKAController
        Me.STRUKAFormUserControl1.LoadComponent()

    End Sub


    ''' <summary>
    ''' Passing True for bezProvjereObveznihPolja skips ProvjeraObveznihPolja, which is how Delete
    ''' confirms. If the check or ConfirmForm fails, the form stays open with its edits. With
    ''' closeForm False, a successful save keeps the form open and calls ResumeBindingPostUpdate on
    ''' the user control.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If bezProvjereObveznihPolja = False Then
            If Me.STRUKAFormUserControl1.ProvjeraObveznihPolja() = False Then
                Exit Sub
            End If
        End If

        If Me.ConfirmForm = True Then

            If closeForm = True Then
                Me.Close()
            Else
                'samo prekini editiranje
                Me.STRUKAFormUserControl1.ResumeBindingPostUpdate()
            End If

        End If

    End Sub

    ''' <summary>
    ''' After a successful save, this builds a fresh Insert controller with the same ForeignKeys and
    ''' copies the Add-column extended property from the old DataSet. It then swaps the new
    ''' controller in and reloads the user control. The old controller, which holds the saved
    ''' record, is no longer referenced by the form.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If bezProvjereObveznihPolja = False Then
            If Me.STRUKAFormUserControl1.ProvjeraObveznihPolja() = False Then
                Exit Sub
            End If
        End If

        If Me.ConfirmForm = True Then

            Dim controller As New STRUKAController
            controller.Mode = VallevanMode.Insert
            controller.ForeignKeys = Me.STRUKAController.ForeignKeys

            'da bude dodajAdd kolona isti kao u kontroleru koji se update-a prije make New
            FormHelperClass.CopyAddColumnExtendedProperty(Me.STRUKAController.DataSet, controller.DataSet)

            Me.STRUKAController = controller

            'load control
            Me.STRUKAFormUserControl1.STRUKAController = Me.STRUKAController
            Me.STRUKAFormUserControl1.LoadComponent()
        End If

    End Sub

    ''' <summary>
    ''' Moving focus to the panel takes it off the editor in use, so that editor's value is
    ''' validated and pushed to the bound row before Confirm and Update read it. Returns False when
    ''' the user control rejects the record or Update throws a Vallevan.Exception, whose message is
    ''' shown; other exceptions are not caught here.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' The user control's Confirm runs before the controller's Update, so a record the control
        ' rejects is never written.
        Me.Form_Fill_Panel.Focus()

        If Me.STRUKAFormUserControl1.Confirm = True Then
            Try
                Me.STRUKAController.Update()
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Every shortcut goes through the same Confirm and ConfirmAndNew paths as the toolbar, so the
    ''' same checks apply.
    ''' </summary>
    Private Sub STRUKAForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        'moze se hendlat i u PreMessageFilter
        Select Case e.KeyCode
            Case Keys.F3
                ' Plain F3 saves and closes, Shift+F3 in Insert mode saves and starts a new record.
                ' KeyPreview, set in the designer, lets the form
                ' see keys before the focused control.
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.STRUKAController.Mode = VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            Case Keys.Delete
                ' In Delete mode, Delete with no modifiers confirms without the required-field
                ' check, just as the relabelled toolbar button does. In any other mode the key is
                ' ignored here.
                If Me.STRUKAController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                ' Escape closes the form without calling Confirm, so nothing is saved through the
                ' controller.
                Me.[Visible] = False

                Me.Close()

        End Select

    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        ' These keys are matched against the tool keys. "Close", "SaveAndNew", "New", "View",
        ' "RADNIK" and "ViewRADNIK" are created in this form. "Save and Close" and "Save" belong
        ' to tools already on the Main toolbar.
        Select Case e.Tool.Key
            Case "Close" : Me.Close()
            ' The flag is True only in Delete mode, so a delete skips the required-field check,
            ' while a save and close does not.
            Case "Save and Close" : Me.Confirm(True, Me.STRUKAController.Mode = VallevanMode.Delete)
            Case "Save" : Me.Confirm(False)
            Case "SaveAndNew" : Me.ConfirmAndNew()

            Case "New"
                ' New and View are split-button popups, and a click on their button part arrives
                ' here. The type check guards the cast before the popup is opened explicitly.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupMenuNew As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    popupMenuNew.ShowPopup()
                End If

            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim popupMenuView As PopupMenuTool = CType(e.Tool, PopupMenuTool)
                    popupMenuView.ShowPopup()
                End If

            ' Adds a RADNIK for the current STRUKA row, STRUKA(0). This tool exists only in Update
            ' mode, where that row has been filled.
            Case "RADNIK" : Me.STRUKAController.AddRADNIK(Me.STRUKAController.STRUKADataSet.STRUKA(0))
            Case "ViewRADNIK"
                Dim workWithRADNIK As New RADNIKWorkWith()

                ' The RADNIK list is filled through FillByIDSTRUKA, with the current STRUKA row as
                ' its parameter row, so it shows only RADNIK rows for this STRUKA.
                workWithRADNIK.WorkWithController.FillByMethod = "FillByIDSTRUKA"

                workWithRADNIK.WorkWithController.FillByRow = Me.STRUKAController.STRUKADataSet.STRUKA(0)
                workWithRADNIK.WorkWithController.AddTasks = True

                ' The dialog is modal, so Dispose runs only after the user closes it.
                workWithRADNIK.ShowDialog()
                workWithRADNIK.Dispose()

        End Select

    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, Me.m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Builds the New and View split-button popups for the related RADNIK records. Each tool is
    ''' registered with the manager before it is placed on the Main toolbar or inside a popup, and
    ''' the same registered tool is used for both. The keys "RADNIK" and "ViewRADNIK" are the ones
    ''' ToolClick matches. Image indexes 2, 3 and 4 select images from the toolbar's image list.
    ''' </summary>
    Private Sub AddRelations()

        Dim toolbar As UltraToolbar
        toolbar = Me.ultraToolbarsManager1.Toolbars("Main")

        'New
        Dim popupMenuNew As New PopupMenuTool("New")
        popupMenuNew.DropDownArrowStyle = DropDownArrowStyle.SplitButton
        popupMenuNew.SharedProps.Caption = m_Resources.GetString("captionNew")
        popupMenuNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        popupMenuNew.SharedProps.AppearancesSmall.Appearance.Image = 2
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupMenuNew})
        toolbar.Tools.AddTool("New")

        Dim buttonToolNewRADNIK As New ButtonTool("RADNIK")
        buttonToolNewRADNIK.SharedProps.Caption = "RADNIK"
        buttonToolNewRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        buttonToolNewRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonToolNewRADNIK})
        popupMenuNew.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonToolNewRADNIK})

        'View
        Dim popupMenuView As New PopupMenuTool("View")
        popupMenuView.DropDownArrowStyle = DropDownArrowStyle.SplitButton
        popupMenuView.SharedProps.Caption = m_Resources.GetString("captionView")
        popupMenuView.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        popupMenuView.SharedProps.AppearancesSmall.Appearance.Image = 4
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupMenuView})
        toolbar.Tools.AddTool("View")

        ' This button shares the "RADNIK" caption and image 3 with the New entry, so the two are
        ' told apart only by key and by the popup they sit in.
        Dim buttonToolViewRADNIK As New ButtonTool("ViewRADNIK")
        buttonToolViewRADNIK.SharedProps.Caption = "RADNIK"
        buttonToolViewRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        buttonToolViewRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonToolViewRADNIK})
        popupMenuView.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonToolViewRADNIK})

    End Sub

#End Region

End Class
