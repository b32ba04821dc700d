' Backs the TIPOLAKSICE form. A typed data set in the inherited form state is filled by integer
' key and saved through the factory's adapter. An OLAKSICE form can also be opened in insert mode,
' linked to a chosen row.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Data.SqlClient

Public Class TIPOLAKSICEController
    Inherits FormController

#Region "Constructors"

    Public Sub New()
        If Me.FormState.DataSet Is Nothing Then
            Me.FormState.DataSet = New ZalbeNex.TIPOLAKSICEDataSet
        End If
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property TIPOLAKSICEDataSet() As ZalbeNex.TIPOLAKSICEDataSet
        Get
            ' CType fails if the stored data set is of another type.
            Return CType(Me.FormState.DataSet, ZalbeNex.TIPOLAKSICEDataSet)
        End Get
    End Property

#End Region

#Region "Methods"

#Region "Add (insert) methods - for one to many relations"

    Public Sub AddOLAKSICE(ByVal dataRow As ZalbeNex.TIPOLAKSICEDataSet.TIPOLAKSICERow)
        Dim newForm As New OLAKSICEForm
        newForm.OLAKSICEController = New OLAKSICEController
        newForm.OLAKSICEController.Mode = VallevanMode.Insert
        newForm.OLAKSICEController.ForeignKeys = dataRow
        ' The tags map the OLAKSICE ID and name columns to the same-named columns of the foreign
        ' keys row.
        newForm.OLAKSICEController.OLAKSICEDataSet.OLAKSICE.IDTIPOLAKSICEColumn.ExtendedProperties("AddColumnName") = "IDTIPOLAKSICE"
        newForm.OLAKSICEController.OLAKSICEDataSet.OLAKSICE.NAZIVTIPOLAKSICEColumn.ExtendedProperties("AddColumnName") = "NAZIVTIPOLAKSICE"
        ' Blocks until the user closes the form, which is disposed straight after.
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

#End Region

#Region "Fill methods"

    Public Sub Fill(ByVal keyIDTIPOLAKSICE As Int32)
        ZalbeNex.DataAdapterFactory.GetTIPOLAKSICEDataAdapter.Fill(Me.TIPOLAKSICEDataSet, keyIDTIPOLAKSICE)
    End Sub

#End Region

#Region "Update methods"

    Public Sub Update()
        ZalbeNex.DataAdapterFactory.GetTIPOLAKSICEDataAdapter.Update(Me.DataSet)
    End Sub

#End Region

#End Region

End Class
