Option Strict On
Option Explicit On 

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

''' <summary>
''' Grid base adding a fill-at-startup option and reflection helpers that call FillBy methods on a
''' data adapter; the grid counterpart of VallevanComboBox.
''' </summary>
<ToolboxBitmap(GetType(Infragistics.Win.UltraWinGrid.UltraGrid))> _
Public Class VallevanDataGrid
    Inherits Infragistics.Win.UltraWinGrid.UltraGrid

  Public Sub New()
    MyBase.New()
  End Sub

  Private m_FillAtStartup As Boolean = True
  <Description("True= Fill at Startup. False= Not Fill")> _
  <Category("Vallevan")> <DefaultValue(True)> _
  Public Property FillAtStartup() As Boolean
    Get
      Return m_FillAtStartup
    End Get
    Set(ByVal Value As Boolean)
      m_FillAtStartup = Value
    End Set
  End Property

  ''' <summary>
  ''' Offers the names in myFillMethods as a fixed drop-down for the FillMethod properties of the
  ''' grids and of their hosts.
  ''' </summary>
  Public Class FillMethodsConverter
      Inherits StringConverter

      Public Overrides Function GetStandardValuesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
          Return True
      End Function

      Public Overrides Function GetStandardValuesExclusive(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
          Return True
      End Function

      Public Overrides Function GetStandardValues(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.ComponentModel.TypeConverter.StandardValuesCollection
          Return VallevanDataGrid.myFillMethods
      End Function
  End Class

  ''' <summary>
  ''' Grids with FillBy methods replace this list in their constructors.
  ''' </summary>
  Protected Shared myFillMethods As TypeConverter.StandardValuesCollection = _
          New TypeConverter.StandardValuesCollection(New String() {"Fill"})

  ''' <summary>
  ''' The first parameter gets the dataset; every other parameter is read from the public property
  ''' named method plus parameter name, ignoring case, e.g. parameter "iDBANKE" of "FillByIDBANKE"
  ''' is read from FillByIDBANKEIDBANKE.
  ''' </summary>
  Protected Sub InvokeFillByMethod( _
              ByVal method As String, _
              ByVal da As Object, _
              ByVal ds As System.Data.DataSet, _
              ByVal info As System.Reflection.MethodInfo)
      Try
          Dim myParameters(info.GetParameters.Length - 1) As Object
          Dim i As Integer = 0
          For Each p As System.Reflection.ParameterInfo In info.GetParameters
              If i = 0 Then
                  myParameters(0) = ds
              Else
                  myParameters(i) = Me.GetType.GetProperty(method & p.Name, Reflection.BindingFlags.Instance Or _
                          Reflection.BindingFlags.Public Or Reflection.BindingFlags.IgnoreCase).GetValue(Me, Nothing)
              End If
              i = i + 1
          Next
          info.Invoke(da, myParameters)
      Catch ex As Exception
          ShowMessage(m_Resources.GetString("ErrorCalling") & method & " : " & ex.Message)
      End Try
  End Sub

  ''' <summary>
  ''' Same as above, but the last two parameters always receive start and size.
  ''' </summary>
  Protected Sub InvokeFillByMethod( _
              ByVal method As String, _
              ByVal da As Object, _
              ByVal ds As System.Data.DataSet, _
              ByVal info As System.Reflection.MethodInfo, _
              ByVal start As Integer, _
              ByVal size As Integer)
      Try
          Dim myParameters(info.GetParameters.Length - 1) As Object
          Dim i As Integer = 0
          For Each p As System.Reflection.ParameterInfo In info.GetParameters
              If i = 0 Then
                  myParameters(0) = ds
              ElseIf i < info.GetParameters.Length - 2 Then
                  myParameters(i) = Me.GetType.GetProperty(method & p.Name, Reflection.BindingFlags.Instance Or _
                          Reflection.BindingFlags.Public Or Reflection.BindingFlags.IgnoreCase).GetValue(Me, Nothing)
              End If
              i = i + 1
          Next
          myParameters(info.GetParameters.Length - 2) = start
          myParameters(info.GetParameters.Length - 1) = size
          info.Invoke(da, myParameters)
      Catch ex As Exception
          ShowMessage(m_Resources.GetString("ErrorCalling") & method & " : " & ex.Message)
      End Try
  End Sub

  Private m_Resources As System.Resources.ResourceManager = Vallevan.Resources.ResourcesManager.Instance

  Public Sub ShowMessage(ByVal msg As String)
      System.Windows.Forms.MessageBox.Show(msg, m_Resources.GetString("VallevanGrid"), System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub
End Class
