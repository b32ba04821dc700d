' Edits one insurance-basis record in Insert, Update or Delete mode through a controller that the
' form creates in Insert mode and callers may replace before it loads. On load the form builds its
' toolbar for the current mode, fills the controller from KeysRow for Update or Delete, adds New
' and View popups in Update mode, then hands the controller to the embedded user control. Every
' save path runs the user control's required-field check (unless skipped), then its Confirm, then
' the controller's Update. ConfirmAndNew swaps in a fresh Insert controller, and keyboard
' shortcuts and toolbar clicks both end in these same methods.
Imports Vallevan.Resources

Public Class OSNOVAOSIGURANJAForm

#Region "Members"
  ''' <summary>
  ''' Assigned only in Load and used as the message box title, so ShowMessage relies on Load having
  ''' run first.
  ''' </summary>
  Dim m_FrameworkDescription As String
#End Region

#Region "Constructors"
  ''' <summary>
  ''' Carries the Mode, ForeignKeys and KeysRow that Load reads, and is replaced wholesale by
  ''' ConfirmAndNew after each successful save-and-new.
  ''' </summary>
  Private m_OSNOVAOSIGURANJAController As OSNOVAOSIGURANJAController
  Private m_Resources As System.Resources.ResourceManager = ResourcesManager.Instance

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    m_OSNOVAOSIGURANJAController = New OSNOVAOSIGURANJAController
    ' Insert is the default, so a caller wanting Update or Delete must set Mode, and KeysRow,
    ' through the property before the form loads.
    m_OSNOVAOSIGURANJAController.Mode = VallevanMode.Insert
  End Sub
#End Region

#Region "Public Properties"
  ''' <summary>
  ''' The setter only stores the field; the user control sees a new controller only when Load or
  ''' ConfirmAndNew passes it down.
  ''' </summary>
  Public Property OSNOVAOSIGURANJAController() As OSNOVAOSIGURANJAController
    Get
      Return m_OSNOVAOSIGURANJAController
    End Get
    Set(ByVal Value As OSNOVAOSIGURANJAController)
      m_OSNOVAOSIGURANJAController = Value
    End Set
  End Property
#End Region

  ''' <summary>
  ''' Order matters: title and toolbar first, then the record fill, then relations, and only at the
  ''' end the user control, which needs the filled controller.
  ''' </summary>
  Private Sub OSNOVAOSIGURANJAForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Dim foreignKeyDescription As String = FormHelperClass.GetDescription(OSNOVAOSIGURANJAController.ForeignKeys)
    Me.Text = " R-Sm - Osnove osiguranja " + foreignKeyDescription
    m_FrameworkDescription = "R-Sm - Osnove osiguranja"

    Dim ConfirmButton As Infragistics.Win.UltraWinToolbars.ButtonTool
    ' The first tool on the Main toolbar is treated as the confirm button and relabelled for
    ' Delete or for save-and-close.
    ConfirmButton = DirectCast(ultraToolbarsManager1.Toolbars("Main").Tools.Item(0), Infragistics.Win.UltraWinToolbars.ButtonTool)
    If OSNOVAOSIGURANJAController.Mode = VallevanMode.Delete Then
      ConfirmButton.SharedProps.AppearancesSmall.Appearance.Image = 1
      ConfirmButton.SharedProps.Caption = "Delete - " + m_Resources.GetString("captiondelete")
      ConfirmButton.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
    Else
      ConfirmButton.SharedProps.Caption = "F3 - " + m_Resources.GetString("captionSaveAndClose")
      ConfirmButton.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

      ' Save-and-new is offered only in Insert mode, matching the Insert check on Shift+F3 in the
      ' KeyDown handler.
      If OSNOVAOSIGURANJAController.Mode = VallevanMode.Insert Then
        Dim SaveAndNew As Infragistics.Win.UltraWinToolbars.ButtonTool
        SaveAndNew = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
        ultraToolbarsManager1.Tools.Add(SaveAndNew)
        SaveAndNew.SharedProps.Caption = "Shift+F3 - " + m_Resources.GetString("captionSaveAndNew")
        SaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
        SaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
        Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
      End If
    End If

    Dim CloseButton As Infragistics.Win.UltraWinToolbars.ButtonTool
    ' The Close tool is added in every mode.
    CloseButton = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
    ultraToolbarsManager1.Tools.Add(CloseButton)
    CloseButton.SharedProps.Caption = "Esc - " + m_Resources.GetString("captionCloseweb")
    CloseButton.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
    CloseButton.SharedProps.AppearancesSmall.Appearance.Image = 1
    Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

    If OSNOVAOSIGURANJAController.Mode = VallevanMode.Update OrElse OSNOVAOSIGURANJAController.Mode = VallevanMode.Delete Then
      Try
        ' Only Update and Delete load an existing record, and KeysRow must hold
        ' IDOSNOVAOSIGURANJA. Only Vallevan.Exception is caught here; any other exception
        ' propagates out of Load.
        OSNOVAOSIGURANJAController.Fill(CType(OSNOVAOSIGURANJAController.KeysRow("IDOSNOVAOSIGURANJA"), String))
      Catch ex As Vallevan.Exception
        ShowMessage(ex.Message)
        ' Returning here means the user control is never loaded with a controller whose fill
        ' failed, and AddRelations is skipped.
        DialogResult = DialogResult.Cancel
        Return
      End Try
    End If
    ' Only Update mode gets the New and View popups, which need an existing loaded row to relate
    ' ELEMENT records to.
    If OSNOVAOSIGURANJAController.Mode = VallevanMode.Update Then AddRelations()

    ' The controller must be assigned before LoadComponent so the user control binds to the
    ' current data.
    OSNOVAOSIGURANJAFormUserControl1.OSNOVAOSIGURANJAController = OSNOVAOSIGURANJAController
    OSNOVAOSIGURANJAFormUserControl1.LoadComponent()
  End Sub

  ''' <summary>
  ''' With closeForm False the form stays open and the user control resumes binding after the
  ''' update; bezProvjereObveznihPolja True skips the required-field check, which the Delete paths
  ''' use.
  ''' </summary>
  Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
    If Not bezProvjereObveznihPolja AndAlso Not OSNOVAOSIGURANJAFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub
    If ConfirmForm() Then
      If closeForm Then
        Close()
      Else
        OSNOVAOSIGURANJAFormUserControl1.ResumeBindingPostUpdate()
      End If
    End If
  End Sub

  ''' <summary>
  ''' After a successful save the same form starts a new Insert record under the same foreign keys,
  ''' so several records can be entered in a row.
  ''' </summary>
  Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
    If Not bezProvjereObveznihPolja AndAlso Not OSNOVAOSIGURANJAFormUserControl1.ProvjeraObveznihPolja() Then Exit Sub
    If ConfirmForm() Then
      Dim SaveAndNewOSNOVAOSIGURANJAController As OSNOVAOSIGURANJAController
      SaveAndNewOSNOVAOSIGURANJAController = New OSNOVAOSIGURANJAController
      SaveAndNewOSNOVAOSIGURANJAController.Mode = VallevanMode.Insert
      SaveAndNewOSNOVAOSIGURANJAController.ForeignKeys = OSNOVAOSIGURANJAController.ForeignKeys
      ' Column extended properties from the saved dataset are copied so the new dataset is set up
      ' like the old one.
      FormHelperClass.CopyAddColumnExtendedProperty(OSNOVAOSIGURANJAController.DataSet, SaveAndNewOSNOVAOSIGURANJAController.DataSet)

      ' The previous controller is dropped here; from now on Mode is Insert whatever the form was
      ' opened with.
      OSNOVAOSIGURANJAController = SaveAndNewOSNOVAOSIGURANJAController
      OSNOVAOSIGURANJAFormUserControl1.OSNOVAOSIGURANJAController = OSNOVAOSIGURANJAController
      OSNOVAOSIGURANJAFormUserControl1.LoadComponent()
    End If
  End Sub

  ''' <summary>
  ''' Returns True only if the user control confirms and Update raises no Vallevan.Exception; other
  ''' exceptions from Update propagate to the caller.
  ''' </summary>
  Private Function ConfirmForm() As Boolean
    ' Focus is moved to the fill panel so the active editor loses focus before the user control's
    ' Confirm runs.
    Form_Fill_Panel.Focus()
    If OSNOVAOSIGURANJAFormUserControl1.Confirm() Then
      Try
        OSNOVAOSIGURANJAController.Update()
      Catch ex As Vallevan.Exception
        ShowMessage(ex.Message)
        Return False
      End Try
      Return True
    End If

    Return False
  End Function

  Private Sub OSNOVAOSIGURANJAForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    Select Case (e.KeyCode)
      Case Keys.F3
        ' Plain F3 saves and closes. Shift+F3 saves and starts a new record in Insert mode.
        ' Any other modifier is ignored here.
        If e.Modifiers = Keys.None Then
          Confirm(True)
        ElseIf e.Modifiers = Keys.Shift AndAlso OSNOVAOSIGURANJAController.Mode = VallevanMode.Insert Then
          ConfirmAndNew()
        End If
      ' The Delete key confirms only in Delete mode and without modifiers, and skips the
      ' required-field check because the record is being removed.
      Case Keys.Delete
        If OSNOVAOSIGURANJAController.Mode = VallevanMode.Delete Then
          If e.Modifiers = Keys.None Then
            Confirm(True, True)
          End If
        End If
      ' Escape hides and closes the form without saving anything.
      Case Keys.Escape
        Visible = False
        Close()
    End Select
  End Sub

  Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, _
                                           ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
                                           Handles ultraToolbarsManager1.ToolClick
    ' Tool keys here must match the keys given when the tools were created in Load and
    ' AddRelations.
    Select Case e.Tool.Key
      Case "Close"
        Close()
      Case "Save and Close"
        ' In Delete mode the required-field check is skipped, the same as with the Delete key.
        Confirm(True, Me.OSNOVAOSIGURANJAController.Mode = VallevanMode.Delete)
      Case "Save"
        Confirm(False)
      Case "SaveAndNew"
        ConfirmAndNew()
      Case "New"
        If TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
          CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool).ShowPopup()
        End If
      Case "View"
        If TypeOf (e.Tool) Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
          CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool).ShowPopup()
        End If
      Case "ELEMENT"
        ' The ELEMENT tool exists only after AddRelations, so row 0 is the record filled in Update
        ' mode.
        OSNOVAOSIGURANJAController.AddELEMENT(OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet.OSNOVAOSIGURANJA(0))
      Case "ViewELEMENT"
        ' Opens a modal list of ELEMENT records filtered by this record's row, then disposes it
        ' once the dialog closes.
        Dim ELEMENTWorkWith As ELEMENTWorkWith = New ELEMENTWorkWith
        ELEMENTWorkWith.WorkWithController.FillByMethod = "FillByIDOSNOVAOSIGURANJA"
        ELEMENTWorkWith.WorkWithController.FillByRow = OSNOVAOSIGURANJAController.OSNOVAOSIGURANJADataSet.OSNOVAOSIGURANJA(0)
        ELEMENTWorkWith.WorkWithController.AddTasks = True
        ELEMENTWorkWith.ShowDialog()
        ELEMENTWorkWith.Dispose()
    End Select
  End Sub

  Private Sub ShowMessage(ByVal msg As String)
    System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
  End Sub

  ''' <summary>
  ''' Each tool is first registered in the manager's Tools collection and only then placed on the
  ''' Main toolbar by key or into a popup by instance; both popups hold a single ELEMENT button.
  ''' </summary>
  Private Sub AddRelations()

    Dim MainToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = ultraToolbarsManager1.Toolbars("Main")

    Dim newTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
    Dim ELEMENTButton As Infragistics.Win.UltraWinToolbars.ButtonTool
    Dim ViewELEMENTButton As Infragistics.Win.UltraWinToolbars.ButtonTool

    newTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
    newTool.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
    newTool.SharedProps.Caption = m_Resources.GetString("captionNew")
    newTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
    newTool.SharedProps.AppearancesSmall.Appearance.Image = 2
    ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newTool})

    MainToolbar.Tools.AddTool("New")
    ELEMENTButton = New Infragistics.Win.UltraWinToolbars.ButtonTool("ELEMENT")
    ELEMENTButton.SharedProps.Caption = "ELEMENT"
    ELEMENTButton.SharedProps.CustomizerCaption = "ELEMENT"
    ELEMENTButton.SharedProps.AppearancesSmall.Appearance.Image = 3
    ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ELEMENTButton})

    newTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ELEMENTButton})

    ' newTool is reused for the View popup; the New popup stays registered with the manager and
    ' the toolbar.
    newTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
    newTool.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
    newTool.SharedProps.Caption = m_Resources.GetString("captionView")
    newTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
    newTool.SharedProps.AppearancesSmall.Appearance.Image = 4
    ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newTool})

    MainToolbar.Tools.AddTool("View")
    ViewELEMENTButton = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewELEMENT")
    ViewELEMENTButton.SharedProps.Caption = "ELEMENT"
    ViewELEMENTButton.SharedProps.CustomizerCaption = "ELEMENT"
    ViewELEMENTButton.SharedProps.AppearancesSmall.Appearance.Image = 3
    ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewELEMENTButton})

    newTool.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ViewELEMENTButton})
  End Sub

End Class
