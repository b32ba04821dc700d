' Declares the same shape for dpPartnerDataSet: GetRecordCount, typed and plain DataSet overloads
' of Fill and FillPage, and a read-write Filter string, with no Update.
Option Strict On
Imports System.Data
Imports System.Data.SqlClient

Public Interface IdpPartnerDataAdapter
  Function GetRecordCount() As Integer
  Function FillPage(ByVal dataSet As dpPartnerDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function Fill(ByVal dataSet As dpPartnerDataSet) As Integer
  Function FillPage(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function Fill(ByVal dataSet As DataSet) As Integer
  Property Filter() As String
End Interface
