' Hosts the editing dialog for one OBRACUN record and drives it through an OBRACUNController whose
' Mode (Insert by default, or Update or Delete) decides the toolbar buttons, the shortcut keys and
' whether the record is loaded first. The Load handler builds the toolbar, fills the controller in
' Update or Delete mode, and then gives the controller to the embedded user control. The keyboard
' and toolbar handlers all lead into Confirm or ConfirmAndNew. Both of these run ConfirmForm,
' which lets the user control accept the data before the controller writes it.
Option Explicit On
#Region "Imports"
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinToolbars
Imports System.Resources
#End Region

Partial Public Class OBRACUNForm
    Inherits System.Windows.Forms.Form

#Region "Atributi i Property-ji"

    ''' <summary>
    ''' Used as the message box caption by ShowMessage. It stays Nothing until the Load handler sets
    ''' it.
    ''' </summary>
    Private m_FrameworkDescription As String

    ''' <summary>
    ''' Created in Insert mode by the constructor. A caller can replace it through the property
    ''' before Load to open the form for Update or Delete. ConfirmAndNew swaps in a fresh instance.
    ''' </summary>
    Dim m_OBRACUNController As OBRACUNController
    Public Property OBRACUNController() As OBRACUNController
        Get
            Return m_OBRACUNController
        End Get
        Set(ByVal Value As OBRACUNController)
            m_OBRACUNController = Value
        End Set
    End Property

	''' <summary>
	''' Shared resource source for every localized toolbar caption, looked up by keys such as
	''' "captiondelete".
	''' </summary>
	Private m_Resources As ResourceManager = Vallevan.Resources.ResourcesManager.Instance
#End Region

#Region "Konstruktori"

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		m_OBRACUNController = New OBRACUNController

		'Set the default mode to Insert mode
		m_OBRACUNController.Mode = VallevanMode.Insert

    End Sub


#End Region


#Region "Metode"

    ''' <summary>
    ''' Expects OBRACUNController to be fully configured (Mode, ForeignKeys, and KeysRow for Update
    ''' or Delete) before the form loads, because everything here reads from it.
    ''' </summary>
    Private Sub OBRACUNForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Text = " Obraeun " & FormHelperClass.GetDescription(OBRACUNController.ForeignKeys)
        m_FrameworkDescription = "Obraeun"

        'tool baru za close- prilagodba na novu verziju infragistics toolbara
        Dim buttonToolClose As Infragistics.Win.UltraWinToolbars.ButtonTool

        ' Takes the first tool on the "Main" toolbar as the primary action button and relabels it
        ' as Delete or Save and Close according to Mode.
        Dim tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = _
            ultraToolbarsManager1.Toolbars("Main").Tools(0)

        'mode depended 
        If OBRACUNController.Mode = VallevanMode.Delete Then
            tool1.SharedProps.AppearancesSmall.Appearance.Image = 1

            tool1.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            tool1.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            '(Vallevan F3 )
            tool1.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            tool1.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")

            'Appearance property for SaveAndNew button in Insert mode.
            'Only show this button in Insert mode
            If OBRACUNController.Mode = VallevanMode.Insert Then
                'Create the button for SaveAndNew (Vallevan Shift+F3)
                Dim buttonformChanged3 As ButtonTool = New ButtonTool("SaveAndNew")
                ' The tool must be registered with the manager before AddTool can put an instance
                ' of it on the toolbar by key. The "SaveAndNew" key is the one
                ' ultraToolbarsManager1_ToolClick switches on.
                ultraToolbarsManager1.Tools.Add(buttonformChanged3)

                buttonformChanged3.SharedProps.Caption = "Shift+F3" & " - " & m_Resources.GetString("captionSaveAndNew")
                buttonformChanged3.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")

                buttonformChanged3.SharedProps.AppearancesSmall.Appearance.Image = 5 'I5

                'Add 
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If

        End If

        'Close button Tool  
        buttonToolClose = New ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(buttonToolClose)

        buttonToolClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        buttonToolClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")

        buttonToolClose.SharedProps.AppearancesSmall.Appearance.Image = 1 'I1

        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Only existing records are loaded. The key comes from the IDOBRACUN column of KeysRow. In
        ' Insert mode the controller keeps its empty data.
        If OBRACUNController.Mode = VallevanMode.Update Or OBRACUNController.Mode = VallevanMode.Delete Then
            Try
                OBRACUNController.Fill(CStr(OBRACUNController.KeysRow.Item("IDOBRACUN")))
            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                ' On a load failure the dialog is cancelled. The return skips binding the user
                ' control, so no empty form is shown as if it were a real record.
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

        OBRACUNFormUserControl1.OBRACUNController = OBRACUNController

        OBRACUNFormUserControl1.LoadComponent()
    End Sub

	''' <summary>
	''' With closeForm False the form stays open and the user control resumes binding after the
	''' save. With bezProvjereObveznihPolja True the mandatory field check is skipped, which the
	''' Delete paths rely on.
	''' </summary>
	Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja) Then
            If (Not OBRACUNFormUserControl1.ProvjeraObveznihPolja()) Then
                Exit Sub
            End If
        End If


        If ConfirmForm() Then
            If closeForm = True Then
                Me.Close()
            Else
                OBRACUNFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save the form is reused for a new record. A new Insert-mode controller
    ''' takes over the same ForeignKeys and the column extended properties of the old DataSet, and
    ''' is then rebound to the user control.
    ''' </summary>
    Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If (Not bezProvjereObveznihPolja) Then
            If (Not OBRACUNFormUserControl1.ProvjeraObveznihPolja()) Then
                Exit Sub
            End If
        End If

        If ConfirmForm() Then
            Dim oOBRACUNController As New OBRACUNController

            oOBRACUNController.Mode = VallevanMode.Insert
            oOBRACUNController.ForeignKeys = OBRACUNController.ForeignKeys


            FormHelperClass.CopyAddColumnExtendedProperty(OBRACUNController.DataSet, oOBRACUNController.DataSet)
            OBRACUNController = oOBRACUNController
            OBRACUNFormUserControl1.OBRACUNController = OBRACUNController

            OBRACUNFormUserControl1.LoadComponent()

        End If

    End Sub

    ''' <summary>
    ''' Returns False when the user control rejects the data or the data layer throws a
    ''' Vallevan.Exception; other exceptions propagate.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        ' Moving focus off the current editor lets its leave and validation events run before the
        ' user control checks the data.
        Form_Fill_Panel.Focus()

        If OBRACUNFormUserControl1.Confirm Then
            Try
                ' Only Vallevan.Exception is turned into a message and a False result. The form
                ' then stays open with the user's edits still in place.
                OBRACUNController.Update()

            Catch ex As Vallevan.Exception
                ShowMessage(ex.Message)
                Return False
            End Try
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub OBRACUNForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3 'The status of ALT,CTRL and Shift keys are significant  
                ' Plain F3 saves and closes. Shift+F3 saves and starts a new record, but only in
                ' Insert mode, matching the toolbar where SaveAndNew exists only in Insert mode.
                ' Any other modifier combination does nothing.
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso OBRACUNController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If

            Case Keys.Delete
                ' The Delete key acts only on a form opened in Delete mode, with no modifiers, and
                ' skips the mandatory field check because the record is being removed.
                If OBRACUNController.Mode = VallevanMode.Delete Then

                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If


            Case Keys.Escape 'The status of ALT, CTRL and Shift keys are insignificant
                ' The form is hidden first so it disappears at once, even if closing takes time.
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                ' In Delete mode the mandatory field check is bypassed, which matches the Delete
                ' key path.
                Confirm(True, Me.OBRACUNController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            Case "New"
                ' "New" and "View" are handled only when they are popup menu tools, and then they
                ' just open their menu. Any other tool with those keys is ignored.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim pTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    pTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    pTool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim pTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    pTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    pTool.ShowPopup()
                End If
        End Select
    End Sub

    Private Sub ShowMessage(ByVal msg As String)
        ' Shown with only an OK button and an information icon, so the caller's flow carries on
        ' after the user dismisses it.
        MessageBox.Show(msg, m_FrameworkDescription, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region
End Class
