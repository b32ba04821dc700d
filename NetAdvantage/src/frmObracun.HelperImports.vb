#Region "Imports"
Imports ValleVanLibrary
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System
Imports System.Windows.Forms
Imports kadrovska.FolderManagement
Imports System.Management
Imports VB = Microsoft.VisualBasic
Imports Microsoft.ApplicationBlocks.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.ComponentModel
Imports VGHelper
Imports ZalbeNex.BusinessFramework

#End Region

Partial Public Class frmObracun
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

End Class
