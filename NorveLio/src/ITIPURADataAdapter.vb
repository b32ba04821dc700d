' Declares the contract of an adapter that fills a TIPURADataSet whole, by a startRow and maxRows
' window, or for one iDTIPURA, and exposes Update taking any DataSet.
Option Strict On
Imports System.Data
Imports System.Data.SqlClient

Public Interface ITIPURADataAdapter
  Function Update(ByVal dataSet As DataSet) As Integer
  Function GetRecordCount() As Integer
  Function FillPage(ByVal dataSet As TIPURADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function Fill(ByVal dataSet As DataSet) As Integer
  Function Fill(ByVal dataSet As TIPURADataSet) As Integer
  Function Fill(ByVal dataSet As TIPURADataSet, ByVal iDTIPURA As Integer) As Integer
  Function FillByIDTIPURA(ByVal dataSet As TIPURADataSet, ByVal iDTIPURA As Integer) As Boolean
End Interface
