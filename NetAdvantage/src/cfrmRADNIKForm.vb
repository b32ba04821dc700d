' Edit form for one RADNIK record, with an Infragistics toolbar whose buttons depend on the
' controller's Mode. The constructor starts in Insert mode. Load reads Mode, builds the toolbar,
' fills the record in Update or Delete mode, and then hands the controller to the user control
' that shows it. Toolbar clicks and the F3, Shift+F3, Delete and Escape keys all go through
' Confirm or ConfirmAndNew. Both call ConfirmForm, which asks the user control to confirm and then
' updates through the controller.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Vallevan.Resources

Partial Public Class cfrmRADNIKForm

	''' <summary>
	''' Caption for ShowMessage boxes, assigned in Load.
	''' </summary>
	Dim m_FrameworkDescription As String
    ''' <summary>
    ''' Shared by this form and cctlRADNIKFormUserControl1, which gets it in Load and again whenever
    ''' ConfirmAndNew replaces it.
    ''' </summary>
    Private m_RADNIKController As RADNIKController


    ''' <summary>
    ''' Mode starts as Insert. Callers that want Update or Delete must change Mode, or assign a new
    ''' controller, before Load runs, because Load reads it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.m_RADNIKController = New RADNIKController
        Me.m_RADNIKController.Mode = Vallevan.VallevanMode.Insert

    End Sub
    ''' <summary>
    ''' The setter only replaces the field. The user control keeps the old controller until it is
    ''' assigned again, as ConfirmAndNew does.
    ''' </summary>
    Public Property RADNIKController() As RADNIKController
        Get
            Return Me.m_RADNIKController
        End Get
        Set(ByVal Value As RADNIKController)
            Me.m_RADNIKController = Value
        End Set
    End Property

    ''' <summary>
    ''' Supplies the localized button captions used in Load.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    Private Sub cfrmRADNIKForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title adds the description of the controller's ForeignKeys, so the parent record
        ' shows in the caption.
        Me.Text = " Radnici " & FormHelperClass.GetDescription(Me.RADNIKController.ForeignKeys)
        m_FrameworkDescription = "Radnici"

        Dim _btnSaveAndNew As ButtonTool

        If Me.RADNIKController.Mode = Vallevan.VallevanMode.Delete Then
            ' Tools(0) is the designer's "Save and Close" button. In Delete mode only its caption
            ' and image change. Its key stays the same, so a click still runs Confirm(True), which
            ' skips the required-field check, as the Delete key does.
            CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.AppearancesSmall.Appearance.Image = 1
            CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")

        Else
            ' Update and Insert both label Tools(0) as F3 save and close. Only Insert also adds
            ' the SaveAndNew button below.
            CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), Infragistics.Win.UltraWinToolbars.ButtonTool).SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            If Me.RADNIKController.Mode = Vallevan.VallevanMode.Insert Then
                ' The tool is registered in the manager's Tools collection first. AddTool then
                ' puts it on the Main toolbar by its key, and ToolClick matches that same key.
                _btnSaveAndNew = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                Me.ultraToolbarsManager1.Tools.Add(_btnSaveAndNew)
                _btnSaveAndNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                _btnSaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                _btnSaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Close is added in every mode, after the mode-specific buttons.
        Dim _btnClose As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.ultraToolbarsManager1.Tools.Add(_btnClose)
        _btnClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        _btnClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        _btnClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Update and Delete load the existing record by the IDRADNIK value in KeysRow. On failure
        ' the message is shown and DialogResult is set to Cancel. The Return skips binding the
        ' user control.
        If Me.RADNIKController.Mode = Vallevan.VallevanMode.Update OrElse Me.RADNIKController.Mode = Vallevan.VallevanMode.Delete Then
            Try
                Me.RADNIKController.Fill(CInt(Me.RADNIKController.KeysRow.Item("IDRADNIK")))
            Catch dex As Vallevan.Exception
                ShowMessage(dex.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If
        ' This runs after Fill, so LoadComponent binds data that is already loaded.
        Me.cctlRADNIKFormUserControl1.RADNIKController = Me.m_RADNIKController
        Me.cctlRADNIKFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' The check runs unless bezProvjereObveznihPolja is True. For example, F3 calls Confirm(True):
    ''' check, save, then close. The Save tool calls Confirm(False): after a successful save the
    ''' form stays open and binding resumes.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not Me.cctlRADNIKFormUserControl1.ProvjeraObveznihPolja Then
                Exit Sub
            End If
        End If
        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                Me.cctlRADNIKFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' After a successful save, a new Insert controller takes over. It keeps the same ForeignKeys
    ''' and copies the old dataset's column extended properties, so the form is ready for the next
    ''' record under the same parent.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not Me.cctlRADNIKFormUserControl1.ProvjeraObveznihPolja Then
                Exit Sub
            End If
        End If
        If Me.ConfirmForm Then
            Dim _RADNIKController As New RADNIKController
            _RADNIKController.Mode = Vallevan.VallevanMode.Insert
            _RADNIKController.ForeignKeys = Me.RADNIKController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.RADNIKController.DataSet, _RADNIKController.DataSet)
            ' This goes through the property, so the next line passes that same new object to the
            ' user control.
            Me.RADNIKController = _RADNIKController
            Me.cctlRADNIKFormUserControl1.RADNIKController = Me.m_RADNIKController
            Me.cctlRADNIKFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only if the user control's Confirm and the controller's Update both succeed.
    ''' Focusing the panel first takes focus away from the active editor before Confirm runs.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Me.Form_Fill_Panel.Focus()
        If Me.cctlRADNIKFormUserControl1.Confirm Then
            Try
                ' Update only runs after the user control's Confirm returns True. On a Vallevan
                ' error the form stays open.
                Me.RADNIKController.Update()
            Catch dex As Vallevan.Exception
                ShowMessage(dex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' KeyPreview is set in the designer, so these keys reach the form before the focused control.
    ''' Shift+F3 saves and starts a new record in Insert mode.
    ''' </summary>
    Private Sub cfrmRADNIKForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' For example, Shift+F3 in Update mode matches neither branch and does nothing.
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Me.Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.RADNIKController.Mode = Vallevan.VallevanMode.Insert Then
                    Me.ConfirmAndNew()
                End If
            ' The Delete key only acts in Delete mode and with no modifier. In other modes it is
            ' ignored here.
            Case Keys.Delete
                If Me.RADNIKController.Mode = Vallevan.VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Me.Confirm(True, True)
                    End If
                End If
            ' Closes in any mode, without saving.
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' The case strings are tool keys. "Save and Close" is the designer's Tools(0), which keeps its
    ''' key even after Load relabels it for Delete.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Dim _popupMenuTool As PopupMenuTool
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' The comparison becomes the skip flag. In Update mode it is False, so the check
                ' runs; in Delete mode it is True.
                Me.Confirm(True, Me.RADNIKController.Mode = Vallevan.VallevanMode.Delete)
            Case "Save"
                Me.Confirm(False)
            Case "SaveAndNew"
                Me.ConfirmAndNew()
            Case "New"
                ' Only popup menu tools open their menu on click. Other tools with these keys do
                ' nothing.
                If TypeOf e.Tool Is PopupMenuTool Then
                    _popupMenuTool = CType(e.Tool, PopupMenuTool)
                    _popupMenuTool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is PopupMenuTool Then
                    _popupMenuTool = CType(e.Tool, PopupMenuTool)
                    _popupMenuTool.ShowPopup()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Closing runs Validate (the active editor, as on .NET); Mono's close would check every editor and so
    ''' run the lookups' checks on a record just deleted.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Me.Validate()
    End Function

    ''' <summary>
    ''' Shows msg in an OK box with an information icon.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
