' Edits a single record through a RADNIKController, whose Mode (Insert, Update or Delete) decides
' which toolbar buttons appear and what confirming does. On load the form adjusts the toolbar and,
' for Update and Delete, fills the controller from the IDRADNIK key. It then hands the controller
' to the embedded user control. Keyboard shortcuts and toolbar clicks both lead to Confirm or
' ConfirmAndNew, which check required fields, let the user control accept the input and call
' Update on the controller. Vallevan.Exception errors are shown in a message box titled with the
' description set on load.
Imports System
Imports System.Resources
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports ValleVan.Resources

Partial Public Class RADNIKForm

	''' <summary>
	''' Set during Load and used as the caption of every message box from ShowMessage.
	''' </summary>
	Private m_FrameworkDescription As String

	Private m_RADNIKController As RADNIKController

    ''' <summary>
    ''' Supplies the localized text for the toolbar button captions.
    ''' </summary>
    Private m_Resources As ResourceManager = ResourcesManager.Instance


	Public Sub New()
		MyBase.New()

		InitializeComponent()

		' A new form starts in Insert mode; to edit or delete, set Mode or replace the controller
		' through the property before the form loads.
		m_RADNIKController = New RADNIKController
		m_RADNIKController.Mode = VallevanMode.Insert
	End Sub

	Public Property RADNIKController() As RADNIKController
		Get
            Return m_RADNIKController
		End Get
		Set(ByVal Value As RADNIKController)
			m_RADNIKController = Value
		End Set
    End Property

	Private Sub RADNIKForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Text = " Radnici " & FormHelperClass.GetDescription(RADNIKController.ForeignKeys)
        m_FrameworkDescription = "Radnici"

		Dim confirmTool As ButtonTool
        ' Tool 0 of the "Main" toolbar is treated as the confirm button and relabelled as delete
        ' or save-and-close depending on Mode.
        confirmTool = CType(Me.ultraToolbarsManager1.Toolbars("Main").Tools(0), ButtonTool)

		If RADNIKController.Mode = VallevanMode.Delete Then
			confirmTool.SharedProps.AppearancesSmall.Appearance.Image = 1
			confirmTool.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
			confirmTool.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
		Else

			confirmTool.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
			confirmTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

			If RADNIKController.Mode = VallevanMode.Insert Then
				' The save-and-new button exists only in Insert mode. It is added to the manager's
				' Tools collection first, because AddTool on the toolbar refers to it by its key.
				Dim buttonTool As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
				Me.ultraToolbarsManager1.Tools.Add(buttonTool)
				buttonTool.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
				buttonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
				buttonTool.SharedProps.AppearancesSmall.Appearance.Image = 5
				Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
			End If
		End If

		Dim closeButtonTool As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
		Me.ultraToolbarsManager1.Tools.Add(closeButtonTool)
		closeButtonTool.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
		closeButtonTool.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
		closeButtonTool.SharedProps.AppearancesSmall.Appearance.Image = 1
		Me.ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

		' Update and Delete need the stored record, so the controller is filled using IDRADNIK
		' from KeysRow. If that fails, the dialog returns Cancel and the user control is never
		' loaded.
		If (Me.RADNIKController.Mode = VallevanMode.Update) OrElse (Me.RADNIKController.Mode = VallevanMode.Delete) Then
			Try
				Me.RADNIKController.Fill(CInt(Me.RADNIKController.KeysRow("IDRADNIK")))
			Catch excp As Vallevan.Exception
				ShowMessage(excp.Message)
				Me.DialogResult = DialogResult.Cancel
				Return
			End Try
        End If

        ' The user control gets the controller only after any fill, so it loads the filled data.
        Me.RADNIKFormUserControl1.RADNIKController = RADNIKController
        Me.RADNIKFormUserControl1.LoadComponent()

	End Sub

    ''' <summary>
    ''' Passing True for the second argument skips the required-field check. When the form stays
    ''' open, binding is resumed so editing can continue.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not RADNIKFormUserControl1.ProvjeraObveznihPolja() Then Return
        End If

        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                RADNIKFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not RADNIKFormUserControl1.ProvjeraObveznihPolja() Then Return
        End If

        If ConfirmForm() Then
            ' After a successful save, a fresh Insert controller with the same foreign keys and
            ' copied column extended properties replaces the saved one, and the user control is
            ' reloaded empty for the next record.
            Dim newOBJController As New RADNIKController
            newOBJController.Mode = VallevanMode.Insert
            newOBJController.ForeignKeys = Me.RADNIKController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.RADNIKController.DataSet, newOBJController.DataSet)

            Me.RADNIKController = newOBJController
            RADNIKFormUserControl1.RADNIKController = Me.RADNIKController
            RADNIKFormUserControl1.LoadComponent()
        End If
    End Sub

    ''' <summary>
    ''' This returns True only when the user control accepts the input and Update raises no ValleVan
    ''' exception.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' Focus moves to the panel so the editor being typed in loses focus before the user
        ' control checks the input.
        Form_Fill_Panel.Focus()
        If RADNIKFormUserControl1.Confirm Then
            Try
                RADNIKController.Update()
            Catch excp As Vallevan.Exception
                ShowMessage(excp.Message)
                Return False
            End Try
            Return True

        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' F3 alone saves and closes. Shift+F3 saves and starts a new record, but only in Insert mode.
    ''' Delete confirms without the field check, and only in Delete mode. Escape hides the form and
    ''' then closes it.
    ''' </summary>
    Private Sub RADNIKForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Select Case e.KeyCode
			Case Keys.F3
				If e.Modifiers = Keys.None Then
					Confirm(True)
				ElseIf e.Modifiers = Keys.Shift AndAlso Me.RADNIKController.Mode = VallevanMode.Insert Then
					ConfirmAndNew()
				End If
			Case Keys.Delete
				If Me.RADNIKController.Mode = VallevanMode.Delete Then
					If e.Modifiers = Keys.None Then
                        Confirm(True, True)
					End If
				End If
			Case Keys.Escape
				Me.Visible = False
				Me.Close()
		End Select
	End Sub

	Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
		Select Case e.Tool.Key
			Case "Close"
				Me.Close()
			Case "Save and Close"
                ' In Delete mode the required-field check is skipped, the same as with the Delete
                ' key.
                Confirm(True, Me.RADNIKController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
				ConfirmAndNew()
			Case "New"
				' The "New" and "View" tools only open their popup menus, and only when the tool
				' really is a PopupMenuTool.
				If TypeOf e.Tool Is PopupMenuTool Then
					Dim newMenuTool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
					newMenuTool.ShowPopup()
				End If
			Case "View"
				If TypeOf e.Tool Is PopupMenuTool Then
					Dim viewMenuTool As PopupMenuTool = CType(e.Tool, PopupMenuTool)
					viewMenuTool.ShowPopup()
				End If
		End Select
	End Sub

	Private Sub ShowMessage(ByVal msg As String)
		MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

End Class
