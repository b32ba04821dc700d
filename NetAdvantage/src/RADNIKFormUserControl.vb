' Declares the state of one part of a partial Windows Forms user control: helper and controller
' references, key and foreign-key data rows, a mode value, a typed data set, and designer controls
' whose events the class can handle.
Imports ZalbeNex
Imports ZalbeNexBusinessFramework
Imports ZalbeNex.BusinessObjects
Imports System.ComponentModel
Imports NetAdvantage.Reports
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports ZalbeNexBusinessFramework.Helpers
Imports System.Resources
Imports VGHelper
Imports Infragistics.Win
Imports NetAdvantage.Tools
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class RADNIKFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Class Member Declarations "
    Private m_BaseMethods As GenericFormClass
    Private m_Controller As RADNIKController
    Private m_FrameworkDescription As String
    ''' <summary>
    ''' Reference fields start as Nothing until assigned, so code reading these rows must allow for
    ''' that.
    ''' </summary>
    Private m_KeysRow As System.Data.DataRow
    Private m_ForeignKeys As System.Data.DataRow
    Private m_Mode As VallevanMode
    Private m_FirstLevelName As String
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these objects; assigning a new instance moves those
    ''' handlers onto it.
    ''' </summary>
    Private WithEvents contextMenu1 As ContextMenu
    Private WithEvents SetNullItem As MenuItem
    Private WithEvents toolTip1 As ToolTip
    ''' <summary>
    ''' Protected, unlike the Private fields, so derived classes can reach the layout manager.
    ''' </summary>
    Protected layoutManagerformRADNIK As Infragistics.Win.Misc.UltraGridBagLayoutManager

#End Region


    Private dsRADNIKDataSet1 As ZalbeNex.RADNIKDataSet


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Form_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
#End Region

End Class
