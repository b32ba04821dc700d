' Edits one BRACNOSTANJE record through a controller whose Mode is Insert unless changed before
' the form loads. On load the form builds its toolbar for that mode, fetches the stored row for
' Update or Delete, then gives the controller to the user control and loads it. Toolbar clicks and
' keys go to Confirm or ConfirmAndNew, which may check required fields on the user control and
' then call ConfirmForm. ConfirmForm runs the user control's Confirm and then the controller's
' Update. The form and its user control share one controller, and ConfirmAndNew replaces it after
' each successful save.
Imports Vallevan
Imports ValleVan.Win.Helper
Public Class BRACNOSTANJEForm
    Inherits System.Windows.Forms.Form
    Private m_FrameworkDescription As String
    Private m_BRACNOSTANJEController As BRACNOSTANJEController
    ''' <summary>
    ''' Captions come from this shared resource manager by key.
    ''' </summary>
    Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

    ''' <summary>
    ''' The constructor always creates an Insert controller. A caller wanting Update or Delete must
    ''' set Mode or replace the controller before Load, because Load reads Mode only once to build
    ''' the toolbar and load data.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        m_BRACNOSTANJEController = New BRACNOSTANJEController

        ' Add any initialization after the InitializeComponent() call

        m_BRACNOSTANJEController.Mode = Vallevan.VallevanMode.Insert
    End Sub

    ''' <summary>
    ''' Setting this after Load neither rebuilds the toolbar nor rebinds the user control.
    ''' ConfirmAndNew shows the order needed: set the property, hand the controller to the user
    ''' control, then call LoadComponent.
    ''' </summary>
    Public Property BRACNOSTANJEController() As BRACNOSTANJEController
        Get
            Return m_BRACNOSTANJEController
        End Get
        Set(ByVal Value As BRACNOSTANJEController)
            m_BRACNOSTANJEController = Value
        End Set
    End Property

    Private Sub BRACNOSTANJEForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The title is the fixed label plus a description built from the controller's foreign
        ' keys. m_FrameworkDescription is set here and becomes the caption of every message box.
        Me.Text = " Bračno stanje " & FormHelperClass.GetDescription(BRACNOSTANJEController.ForeignKeys)
        m_FrameworkDescription = "Bračno stanje"

        Dim SaveandClose As Infragistics.Win.UltraWinToolbars.ButtonTool
        ' The first tool on "Main" is taken to be Save and Close, and ToolClick matches it by the
        ' key "Save and Close", so changing the toolbar order changes which tool receives these
        ' captions.
        SaveandClose = ultraToolbarsManager1.Toolbars("Main").Tools(0)

        If Me.BRACNOSTANJEController.Mode = Vallevan.VallevanMode.Delete Then
            ' The tool keeps its "Save and Close" key, so in Delete mode a click still goes to
            ' Confirm(True), which skips ProvjeraObveznihPolja, as the Delete key does.
            SaveandClose.SharedProps.AppearancesSmall.Appearance.Image = 1
            SaveandClose.SharedProps.Caption = "Delete - " & m_Resources.GetString("captiondelete")
            SaveandClose.SharedProps.CustomizerCaption = m_Resources.GetString("captiondelete")
        Else
            SaveandClose.SharedProps.Caption = "F3 - " & m_Resources.GetString("captionSaveAndClose")
            SaveandClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndClose")
            ' Only Insert mode gets a SaveAndNew button. Update mode has Save and Close, Close,
            ' New and View.
            If Me.BRACNOSTANJEController.Mode = Vallevan.VallevanMode.Insert Then
                ' Each new tool is added to the manager's Tools first, because the toolbar's
                ' AddTool looks the tool up by its key there.
                Dim SaveAndNew As New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAndNew")
                ultraToolbarsManager1.Tools.Add(SaveAndNew)
                SaveAndNew.SharedProps.Caption = "Shift+F3 - " & m_Resources.GetString("captionSaveAndNew")
                SaveAndNew.SharedProps.CustomizerCaption = m_Resources.GetString("captionSaveAndNew")

                SaveAndNew.SharedProps.AppearancesSmall.Appearance.Image = 5
                ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("SaveAndNew")
            End If
        End If

        ' Close is added in every mode, after Save and Close and, in Insert mode, after
        ' SaveAndNew.
        Dim stbClose As New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        ultraToolbarsManager1.Tools.Add(stbClose)
        stbClose.SharedProps.Caption = "Esc - " & m_Resources.GetString("captionCloseweb")
        stbClose.SharedProps.CustomizerCaption = m_Resources.GetString("captionCloseweb")
        stbClose.SharedProps.AppearancesSmall.Appearance.Image = 1
        ultraToolbarsManager1.Toolbars("Main").Tools.AddTool("Close")

        ' Update and Delete modes need the stored row loaded by its key. On a Vallevan.Exception
        ' the user sees the message and the form is closed.
        If Me.BRACNOSTANJEController.Mode = VallevanMode.Update OrElse Me.BRACNOSTANJEController.Mode = VallevanMode.Delete Then
            Try
                ' The key value for Fill is read from the IDBRACNOSTANJE column of the
                ' controller's KeysRow.
                Me.BRACNOSTANJEController.Fill(Me.BRACNOSTANJEController.KeysRow("IDBRACNOSTANJE"))
            Catch ex2 As Vallevan.Exception
                ShowMessage(ex2.Message)
                Me.DialogResult = DialogResult.Cancel
                ' Returning here leaves the user control without a controller or a loaded
                ' component.
                Return
            End Try
        End If
        ' The New and View menus act on row 0 of the BRACNOSTANJE table, which only Fill supplies,
        ' so they are added only in Update mode.
        If Me.BRACNOSTANJEController.Mode = VallevanMode.Update Then AddRelations()
        BRACNOSTANJEFormUserControl1.BRACNOSTANJEController = Me.BRACNOSTANJEController
        ' Binding comes last so the user control sees the loaded row and the final Mode.
        BRACNOSTANJEFormUserControl1.LoadComponent()
    End Sub

    ''' <summary>
    ''' With closeForm False, as for the "Save" tool, the form stays open after a successful save
    ''' and binding resumes on the same data. bezProvjereObveznihPolja is True only on the Delete
    ''' paths, so a delete needs no required fields. If the check fails or the save fails, the form
    ''' stays open and nothing changes.
    ''' </summary>
    Public Sub Confirm(ByVal closeForm As Boolean, Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not Me.BRACNOSTANJEFormUserControl1.ProvjeraObveznihPolja() Then
                Exit Sub
            End If
        End If

        If ConfirmForm() Then
            If closeForm Then
                Me.Close()
            Else
                BRACNOSTANJEFormUserControl1.ResumeBindingPostUpdate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save, a fresh Insert controller takes over. It keeps the same foreign
    ''' keys, so the title context still applies, and the user control is reloaded with empty data.
    ''' The old controller is dropped. On failure the current data stays for correction.
    ''' </summary>
    Public Sub ConfirmAndNew(Optional ByVal bezProvjereObveznihPolja As Boolean = False)
        If Not bezProvjereObveznihPolja Then
            If Not Me.BRACNOSTANJEFormUserControl1.ProvjeraObveznihPolja() Then
                Exit Sub
            End If
        End If

        If ConfirmForm() Then
            Dim newController As New BRACNOSTANJEController
            newController.Mode = Vallevan.VallevanMode.Insert

            newController.ForeignKeys = Me.BRACNOSTANJEController.ForeignKeys


            ' Column extended properties set on the old dataset are carried over to the new one
            ' before the user control binds to it.
            FormHelperClass.CopyAddColumnExtendedProperty( _
                Me.BRACNOSTANJEController.DataSet, newController.DataSet)

            Me.BRACNOSTANJEController = newController
            BRACNOSTANJEFormUserControl1.BRACNOSTANJEController = Me.BRACNOSTANJEController
            BRACNOSTANJEFormUserControl1.LoadComponent()
        End If
    End Sub

    Private Function ConfirmForm() As Boolean
        ' Focus moves to the panel so the edit control that held it is left before the user
        ' control's Confirm runs.
        Form_Fill_Panel.Focus()
        ' When the user control refuses, the method returns False and this form shows no message
        ' of its own.
        If BRACNOSTANJEFormUserControl1.Confirm() Then
            Try
                ' Only Vallevan.Exception is caught. The form then stays open with its data, and
                ' any other exception propagates.
                Me.BRACNOSTANJEController.Update()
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
    ''' F3 alone calls Confirm(True) in every mode, so the required-field check runs. Shift+F3 works
    ''' only in Insert mode. Delete works only in Delete mode and only without modifiers. Escape
    ''' hides the form and then closes it without saving. Other combinations, such as Ctrl+F3, do
    ''' nothing.
    ''' </summary>
    Private Sub BRACNOSTANJEForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F3
                If e.Modifiers = Keys.None Then
                    Confirm(True)
                ElseIf e.Modifiers = Keys.Shift AndAlso Me.BRACNOSTANJEController.Mode = VallevanMode.Insert Then
                    ConfirmAndNew()
                End If
            Case Keys.Delete
                If Me.BRACNOSTANJEController.Mode = VallevanMode.Delete Then
                    If e.Modifiers = Keys.None Then
                        Confirm(True, True)
                    End If
                End If
            Case Keys.Escape
                Me.Visible = False
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' Cases are matched on tool keys, so these strings must equal the keys given in Load and
    ''' AddRelations.
    ''' </summary>
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        Select Case e.Tool.Key
            Case "Close"
                Me.Close()
            Case "Save and Close"
                Confirm(True, Me.BRACNOSTANJEController.Mode = VallevanMode.Delete)
            Case "Save"
                Confirm(False)
            Case "SaveAndNew"
                ConfirmAndNew()
            ' Clicking the New or View popup tool itself opens its menu, so the RADNIK items can
            ' be reached from either segment.
            Case "New"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim pmt As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    pmt = e.Tool
                    pmt.ShowPopup()
                End If
            Case "View"
                If TypeOf e.Tool Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    Dim pmt As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                    pmt = e.Tool
                    pmt.ShowPopup()
                End If
            Case "RADNIK"
                ' These tools exist only in Update mode, where Fill has loaded row 0, the record
                ' being edited.
                Me.BRACNOSTANJEController.AddRADNIK(BRACNOSTANJEController.BRACNOSTANJEDataSet.BRACNOSTANJE(0))
            Case "ViewRADNIK"
                ' The list is filled by FillByIDBRACNOSTANJE with the current record as its filter
                ' row, so it shows only the RADNIK rows linked to it. A form shown with ShowDialog
                ' is not disposed when it closes, so Dispose is called here.
                Dim frm As New RADNIKWorkWith
                frm.WorkWithController.FillByMethod = "FillByIDBRACNOSTANJE"
                frm.WorkWithController.FillByRow = BRACNOSTANJEController.BRACNOSTANJEDataSet.BRACNOSTANJE(0)
                frm.WorkWithController.AddTasks = True
                frm.ShowDialog()
                frm.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' The caption is the text set in Load.
    ''' </summary>
    Private Sub ShowMessage(ByVal msg As String)
        MessageBox.Show( _
            msg, _
            m_FrameworkDescription, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information _
        )
    End Sub

    ''' <summary>
    ''' Builds the New and View popup menus, each holding a RADNIK button. Every tool is registered
    ''' with the manager before a toolbar or popup references it, and the keys "RADNIK" and
    ''' "ViewRADNIK" are the ones ToolClick dispatches on.
    ''' </summary>
    Private Sub AddRelations()
        Dim parent As Infragistics.Win.UltraWinToolbars.UltraToolbar
        parent = ultraToolbarsManager1.Toolbars("Main")

        Dim pt1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("New")
        pt1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        pt1.SharedProps.Caption = m_Resources.GetString("captionNew")
        pt1.SharedProps.CustomizerCaption = m_Resources.GetString("captionNew")
        pt1.SharedProps.AppearancesSmall.Appearance.Image = 2
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pt1})
        parent.Tools.AddTool("New")

        Dim stbRADNIK As New Infragistics.Win.UltraWinToolbars.ButtonTool("RADNIK")
        stbRADNIK.SharedProps.Caption = "RADNIK"
        stbRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        stbRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {stbRADNIK})
        ' The popup holds the RADNIK button already registered with the manager.
        pt1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {stbRADNIK})

        Dim pt2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("View")
        pt2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        pt2.SharedProps.Caption = m_Resources.GetString("captionView")
        pt2.SharedProps.CustomizerCaption = m_Resources.GetString("captionView")
        pt2.SharedProps.AppearancesSmall.Appearance.Image = 4
        ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pt2})
        parent.Tools.AddTool("View")

        Dim stbViewRADNIK As New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewRADNIK")
        stbViewRADNIK.SharedProps.Caption = "RADNIK"
        stbViewRADNIK.SharedProps.CustomizerCaption = "RADNIK"
        stbViewRADNIK.SharedProps.AppearancesSmall.Appearance.Image = 3
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {stbViewRADNIK})
        pt2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {stbViewRADNIK})
    End Sub

End Class
