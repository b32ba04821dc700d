''' <summary>
''' Presents a list of key/value choices and returns the key the user picks. ShowDialog stores the
''' caller's ArrayList of DictionaryEntry items, the default row and the caption in fields before
''' opening the modal form, and the Load handler builds the two-column list from them. A click,
''' Enter on the selected row, or a key press that matches an entry's key stores that key and closes
''' the form, so ShowDialog then returns it.
''' </summary>
Public Class frmBrziIzbornik

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

  ''' <summary>
  ''' Key of the chosen entry; it is left as it was if the form closes without a pick.
  ''' </summary>
  Private m_sMyChoice As String
  Private m_alIzbor As ArrayList
  Private m_nDefaultSelectedIndex As Integer
  Private m_sCaption As String
  Public Overloads Function ShowDialog(ByVal alIzbor As ArrayList, Optional ByVal nDefaultSelectedIndex As Integer = 0, Optional ByVal sCaption As String = "") As String
    m_alIzbor = alIzbor
    m_nDefaultSelectedIndex = nDefaultSelectedIndex
    m_sCaption = sCaption
    ShowDialog()
    Return GetChoice()
  End Function

  Public Function GetChoice()
    Return m_sMyChoice
  End Function

  Private Sub lsvIzbor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvIzbor.Click
    If lsvIzbor.SelectedItems.Count > 0 Then
      Dim de As DictionaryEntry = m_alIzbor.Item(lsvIzbor.SelectedItems.Item(0).Index)
      m_sMyChoice = de.Key
      Me.Close()
    End If
  End Sub

  Private Sub frmBrziIzbornik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The height is two 32-pixel margins plus 18 per row, so 5 entries give 32 + 90 + 32 = 154.
    Me.Height = 32 + m_alIzbor.Count * 18 + 32
    Dim de As DictionaryEntry
    Dim i As Integer
    For i = 0 To m_alIzbor.Count - 1
      de = m_alIzbor.Item(i)
      Dim lviX As ListViewItem = lsvIzbor.Items.Add(de.Key)
      lviX.SubItems.Add(de.Value)
    Next
    ' An out-of-range default, such as -1 or Count, falls back to the first row.
    If m_nDefaultSelectedIndex < 0 Or m_nDefaultSelectedIndex >= m_alIzbor.Count Then m_nDefaultSelectedIndex = 0
    lsvIzbor.Items.Item(m_nDefaultSelectedIndex).Selected = True
    lsvIzbor.Items.Item(m_nDefaultSelectedIndex).Focused = True
    If m_sCaption <> "" Then lsvIzbor.Columns.Item(1).Text = m_sCaption

  End Sub

  Private Sub frmBrziIzbornik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    Select Case e.KeyCode
      ' Enter is left to the KeyPress handler, which picks the selected row.
      Case Keys.Enter
      Case Else
        Dim i As Integer
        Dim nKey As Integer
        Dim de As DictionaryEntry
        For i = 0 To m_alIzbor.Count - 1
          de = m_alIzbor.Item(i)
          If (de.Key.ToString.Length = 1) Then
            ' A one-character key matches when the pressed key code equals its character code, so
            ' "A" is 65, which is Keys.A.
            If (e.KeyCode = Asc(de.Key)) Then
              m_sMyChoice = de.Key
              Me.Close()
              Exit For
            End If
          Else
            nKey = 0

            ' "esc", in any letter case, is the only multi-character key that maps to a key,
            ' namely Escape; other longer keys never match.
            Select Case de.Key.ToString.ToLower
              Case "esc"
                nKey = Keys.Escape
            End Select

            If (nKey > 0 AndAlso e.KeyCode = nKey) Then
              m_sMyChoice = de.Key
              Me.Close()
              Exit For
            End If
          End If
        Next
    End Select
  End Sub

    Private Sub frmBrziIzbornik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If (e.KeyChar = ControlChars.Cr) Then
            If lsvIzbor.SelectedItems.Count > 0 Then
                Dim de As DictionaryEntry = m_alIzbor.Item(lsvIzbor.SelectedItems.Item(0).Index)
                m_sMyChoice = de.Key
                Me.Close()
            End If
        End If
    End Sub

End Class
