Partial Public Class OBRACUNDataAdapter

#Region " Nested Classes"
	<Serializable()> Partial Public Class VRSTAELEMENTForeignKeyNotFoundException
		Inherits Vallevan.ForeignKeyNotFoundException

		''' <summary>
		''' Catchable as Vallevan.ForeignKeyNotFoundException along with this adapter's other
		''' broken-reference exceptions.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal message As String)
			MyBase.New(message)
		End Sub

	End Class
#End Region 'Nested Classes
End Class
