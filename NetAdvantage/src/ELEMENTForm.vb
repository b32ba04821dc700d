' Lets the user insert, update or delete one ELEMENT record through an ELEMENTController whose
' Mode drives the whole form. Load sets the title and toolbar tools for that mode, fills the
' controller for Update or Delete, and hands the controller to ELEMENTFormUserControl1. Keys and
' toolbar clicks route to Confirm or ConfirmAndNew, and both use ConfirmForm, which asks the user
' control to confirm and then calls the controller's Update. Mode, ForeignKeys and KeysRow must be
' set before the form loads, because Load reads them.
Option Explicit On 
Option Strict On

Public Class ELEMENTForm
    ''' <summary>
    ''' Set in Load and used by ShowMessage as the message box caption.
    ''' </summary>
    Dim m_FrameworkDescription As String

    Private m_ELEMENTController As NetAdvantage.ELEMENTController

    ''' <summary>
    ''' Load and ConfirmAndNew give the user control this same instance, and ConfirmAndNew replaces
    ''' it with a new controller after each save.
    ''' </summary>
    Public Property ELEMENTController() As NetAdvantage.ELEMENTController
        Get
            Return m_ELEMENTController
        End Get
        Set(ByVal Value As NetAdvantage.ELEMENTController)
            m_ELEMENTController = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization here 
        m_ELEMENTController = New ELEMENTController
        ' Insert is only the default, and a caller switches to Update or Delete by setting Mode
        ' before the form loads.
        m_ELEMENTController.Mode = VallevanMode.Insert
    End Sub

    Dim m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

#Region "Code for form customization"

    ''' <summary>
    ''' The toolbar depends on Mode: Delete relabels the first tool, Insert adds Save and New, and
    ''' every mode gets a Close tool.
    ''' </summary>
    Private Sub ELEMENTForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)


        ' The title adds FormHelperClass's description of the controller's ForeignKeys to the
        ' fixed label.
        Me.Text = " Elementi " & FormHelperClass.GetDescription(Me.ELEMENTController.ForeignKeys)
        m_FrameworkDescription = "Elementi"


        If (Me.ELEMENTController.Mode = VallevanMode.Delete) Then
            ' Item(0) is the designer's "Save and Close" tool. Only its caption and image change
            ' in Delete mode, so clicking it still runs Confirm(True), without the required-field
            ' check, as with the Delete key.
            With ultraToolbarsManager1.Toolbars("Main").Tools.Item(0)
                .SharedProps.AppearancesSmall.Appearance.Image = 1
                .SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
                .SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
            End With


        Else
            With ultraToolbarsManager1.Toolbars("Main").Tools.Item(0)
                .SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
                .SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            End With


            ' Save and New is offered only in Insert mode, which matches the Shift+F3 check in
            ' KeyDown.
            If (Me.ELEMENTController.Mode = VallevanMode.Insert) Then
                ' The tool is registered in the manager's Tools collection first, and AddTool then
                ' places it on the Main toolbar by its key.
                Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ultraToolbarsManager1.Tools.Add(ButtonTool7)


                With ButtonTool7
                    .SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                    .SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")
                    .SharedProps.AppearancesSmall.Appearance.Image = 5
                End With

                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(ButtonTool8)

        With ButtonTool8
            .SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
            .SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
            .SharedProps.AppearancesSmall.Appearance.Image = 1
        End With

        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Only Update and Delete need an existing row loaded, so Insert starts from the
        ' controller's unfilled state.
        If (Me.ELEMENTController.Mode = VallevanMode.Update Or Me.ELEMENTController.Mode = VallevanMode.Delete) Then
            Try
                ' IDELEMENT must convert to Integer. On a Vallevan.Exception the form is closed
                ' and Load stops here.
                Me.ELEMENTController.Fill(CInt(Me.ELEMENTController.KeysRow!IDELEMENT))

            Catch de As Vallevan.Exception

                ShowMessage(de.Message)
                Me.DialogResult = DialogResult.Cancel
                Return
            End Try
        End If

          ' The controller is assigned before LoadComponent runs, in the same order ConfirmAndNew
          ' uses.
          ELEMENTFormUserControl1.ELEMENTController = Me.ELEMENTController
          ELEMENTFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' With closeForm True the form closes after a successful save, and with False it stays open
    ''' and calls ResumeBindingPostUpdate. A True second argument skips ProvjeraObveznihPolja, and
    ''' the Delete key and the Delete-mode toolbar pass True.
    ''' </summary>
    Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja Then
            If Not Me.ELEMENTFormUserControl1.ProvjeraObveznihPolja Then
                Exit Sub
            End If
        End If

        If Me.ConfirmForm Then
            If closeForm Then
                Me.Close()
            Else
                ELEMENTFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a save, this builds a new Insert-mode controller with the same ForeignKeys, copies the
    ''' column extended properties into its DataSet, and reloads the user control so the next record
    ''' can be entered. If the check or the save fails, the current controller and its entries are
    ''' kept.
    ''' </summary>
    Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)

        If Not bezProvjereObveznihPolja Then
            If Not Me.ELEMENTFormUserControl1.ProvjeraObveznihPolja Then
                Exit Sub
            End If
        End If

        If Me.ConfirmForm Then

            Dim form As New ELEMENTController
            form.Mode = VallevanMode.Insert
            form.ForeignKeys = Me.ELEMENTController.ForeignKeys
            FormHelperClass.CopyAddColumnExtendedProperty(Me.ELEMENTController.DataSet, form.DataSet)

            Me.ELEMENTController = form

            ELEMENTFormUserControl1.ELEMENTController = Me.ELEMENTController

            ELEMENTFormUserControl1.LoadComponent()


        End If
    End Sub

    ''' <summary>
    ''' Focus moves to Form_Fill_Panel before the user control confirms. Only a Vallevan.Exception
    ''' from Update is shown and turned into False, and other exceptions propagate.
    ''' </summary>
    Private Function ConfirmForm() As Boolean
        Form_Fill_Panel.Focus()
        If Me.ELEMENTFormUserControl1.Confirm Then
            Try

                Me.ELEMENTController.Update()
            Catch de As Vallevan.Exception
                ShowMessage(de.Message)
                Return False
            End Try
        Else
            Return False
        End If
        ' This is True only if the user control confirms and Update raises no Vallevan.Exception.
        Return True
    End Function

    ''' <summary>
    ''' F3 alone saves and closes in every mode. In Delete mode that path still runs
    ''' ProvjeraObveznihPolja, while the Delete key skips it.
    ''' </summary>
    Private Sub ELEMENTForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.ELEMENTController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If (Me.ELEMENTController.Mode = VallevanMode.Delete) Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            ' Escape hides the form, then closes it without saving.
            Case Keys.Escape
                Me.Visible = False
                Me.Close()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Tools are dispatched by key. Save and Close skips the field check only when Mode is Delete,
    ''' so an Insert or Update save is still checked.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        Dim popupmenutool As Infragistics.Win.UltraWinToolbars.PopupMenuTool

        Select Case e.Tool.Key

            Case "Close"
                Me.Close()

            Case "Save and Close"
                Me.Confirm(True, Me.ELEMENTController.Mode = VallevanMode.Delete)

            Case "Save"
                Me.Confirm(False)

            Case "SaveAndNew"
                Me.ConfirmAndNew()

            Case "New"
                ' New and View do something only when the clicked tool is a PopupMenuTool, and
                ' then they just open its popup.
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    popupmenutool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)

                    popupmenutool.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    popupmenutool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    popupmenutool.ShowPopup()
                End If


        End Select
    End Sub

    ''' <summary>
    ''' The message box uses an OK button and an Information icon, with m_FrameworkDescription as
    ''' its caption.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        System.Windows.Forms.MessageBox.Show(msg, m_FrameworkDescription, _
             System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub


End Class
