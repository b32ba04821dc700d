' Declares the adapter contract for URADataSet, grouped by filter: for iDURA with uRAGODINA,
' iDURA, iDPARTNER, iDTIPURA and iDDOKUMENT there is a count method, a paged fill taking startRow
' and maxRows, and a plain fill, all sharing the filter parameters. Unfiltered Fill, FillPage and
' GetRecordCount, plus Update over any DataSet, cover the whole set.
Option Strict On
Imports System.Data
Imports System.Data.SqlClient

Public Interface IURADataAdapter
  Function Update(ByVal dataSet As DataSet) As Integer
  Function GetRecordCount() As Integer
  Function FillPage(ByVal dataSet As URADataSet, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function Fill(ByVal dataSet As DataSet) As Integer
  ''' <summary>
  ''' Each GetRecordCountBy method takes the same filter arguments as the FillPageBy method after
  ''' it, minus the DataSet and the startRow and maxRows window.
  ''' </summary>
  Function GetRecordCountByIDURAURAGODINA(ByVal iDURA As Integer, ByVal uRAGODINA As String) As Integer
  Function FillPageByIDURAURAGODINA(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function FillByIDURAURAGODINA(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String) As Integer
  Function GetRecordCountByIDURA(ByVal iDURA As Integer) As Integer
  Function FillPageByIDURA(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function FillByIDURA(ByVal dataSet As URADataSet, ByVal iDURA As Integer) As Integer
  Function GetRecordCountByIDPARTNER(ByVal iDPARTNER As Integer) As Integer
  Function FillPageByIDPARTNER(ByVal dataSet As URADataSet, ByVal iDPARTNER As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function FillByIDPARTNER(ByVal dataSet As URADataSet, ByVal iDPARTNER As Integer) As Integer
  Function GetRecordCountByIDTIPURA(ByVal iDTIPURA As Integer) As Integer
  Function FillPageByIDTIPURA(ByVal dataSet As URADataSet, ByVal iDTIPURA As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function FillByIDTIPURA(ByVal dataSet As URADataSet, ByVal iDTIPURA As Integer) As Integer
  Function GetRecordCountByIDDOKUMENT(ByVal iDDOKUMENT As Integer) As Integer
  Function FillPageByIDDOKUMENT(ByVal dataSet As URADataSet, ByVal iDDOKUMENT As Integer, ByVal startRow As Integer, ByVal maxRows As Integer) As Integer
  Function FillByIDDOKUMENT(ByVal dataSet As URADataSet, ByVal iDDOKUMENT As Integer) As Integer
  Function Fill(ByVal dataSet As URADataSet) As Integer
  ''' <summary>
  ''' This overload and FillByIDURAURAGODINAIDDOKUMENT take the same three keys; only the latter
  ''' returns a Boolean instead of an Integer.
  ''' </summary>
  Function Fill(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer) As Integer
  Function FillByIDURAURAGODINAIDDOKUMENT(ByVal dataSet As URADataSet, ByVal iDURA As Integer, ByVal uRAGODINA As String, ByVal iDDOKUMENT As Integer) As Boolean
End Interface
