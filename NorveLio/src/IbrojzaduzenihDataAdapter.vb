' Declares an adapter contract for brojzaduzenihDataSet that offers no Update: Fill and FillPage
' each come in typed and plain DataSet overloads, alongside GetRecordCount and a settable Filter
' string.
Option Strict On
Imports System.Data
Imports System.Data.SqlClient

Public Interface IbrojzaduzenihDataAdapter
  Function GetRecordCount() As Integer
  Function FillPage(ByVal dataSet As brojzaduzenihDataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function Fill(ByVal dataSet As brojzaduzenihDataSet) As Integer
  Function FillPage(ByVal dataSet As DataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function Fill(ByVal dataSet As DataSet) As Integer
  Property Filter() As String
End Interface
