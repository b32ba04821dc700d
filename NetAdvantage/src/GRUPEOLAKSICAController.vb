''' <summary>
''' Controller for a GRUPEOLAKSICA record form. It loads a typed data set by group id and saves it
''' through ZalbeNex.DataAdapterFactory, and it opens an OLAKSICE form in insert mode linked to one
''' group row.
''' </summary>
Public Class GRUPEOLAKSICAController
    Inherits FormController

    Public Sub New()
        If FormState.DataSet Is Nothing Then
            FormState.DataSet = New ZalbeNex.GRUPEOLAKSICADataSet()
        End If
    End Sub

    Public ReadOnly Property GRUPEOLAKSICADataSet() As ZalbeNex.GRUPEOLAKSICADataSet
        Get
            Return CType(FormState.DataSet, ZalbeNex.GRUPEOLAKSICADataSet)
        End Get
    End Property

    Public Sub AddOLAKSICE(ByVal dataRow As ZalbeNex.GRUPEOLAKSICADataSet.GRUPEOLAKSICARow)
        Dim myForm As New OLAKSICEForm()
        myForm.OLAKSICEController = New OLAKSICEController()
        myForm.OLAKSICEController.Mode = VallevanMode.Insert
        ' The group row is passed as ForeignKeys, and the group id, name and maximum amount
        ' columns are tagged with their source column names.
        myForm.OLAKSICEController.ForeignKeys = dataRow

        myForm.OLAKSICEController.OLAKSICEDataSet.OLAKSICE.IDGRUPEOLAKSICAColumn.ExtendedProperties.Item("AddColumnName") = "IDGRUPEOLAKSICA"
        myForm.OLAKSICEController.OLAKSICEDataSet.OLAKSICE.NAZIVGRUPEOLAKSICAColumn.ExtendedProperties.Item("AddColumnName") = "NAZIVGRUPEOLAKSICA"
        myForm.OLAKSICEController.OLAKSICEDataSet.OLAKSICE.MAXIMALNIIZNOSGRUPEColumn.ExtendedProperties.Item("AddColumnName") = "MAXIMALNIIZNOSGRUPE"

        ' Modal until the OLAKSICE form closes, after which it is disposed.
        myForm.ShowDialog()
        myForm.Dispose()
    End Sub

    Public Sub Fill(ByVal keyIDGRUPEOLAKSICA As Int32)
        ZalbeNex.DataAdapterFactory.GetGRUPEOLAKSICADataAdapter().Fill(Me.GRUPEOLAKSICADataSet, keyIDGRUPEOLAKSICA)
    End Sub

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetGRUPEOLAKSICADataAdapter().Update(Me.DataSet)
    End Sub

End Class
