Imports NetAdvantage
Namespace Global.IpObrazac

    ''' <summary>  
    ''' A strongly typed collection of <see cref="T:System.String"/> instances.
    ''' </summary>
    <Global.System.SerializableAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class OsobniBrojCollection
        Inherits Global.System.Collections.ArrayList

        ''' <summary>  
        ''' Adds an instance of type <see cref="T:System.String"/> to the end of this <see cref="T:IpObrazac.OsobniBrojCollection"/>.
        ''' </summary>
        ''' <param name="obj">The <see cref="T:System.String"/> to be added to the end of this <see cref="T:IpObrazac.OsobniBrojCollection"/>.</param>
        Public Overloads Function Add(ByVal obj As String) As String
            ' Duplicates and Nothing are accepted, since nothing here checks the value.
            MyBase.Add(obj)
            Return obj
        End Function
        
        ''' <summary>
        ''' Index must be between 0 and Count, otherwise ArrayList throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String)
            MyBase.Insert(index, obj)
        End Sub
        
        ''' <summary>  
        ''' Removes the specified <see cref="T:System.String"/> from this <see cref="T:IpObrazac.OsobniBrojCollection"/>.
        ''' </summary>
        ''' <param name="obj">The <see cref="T:System.String"/> to be removed.</param>
        Public Overloads Sub Remove(ByVal obj As String)
            ' Strings match by value, so only the first equal entry is removed, and a missing
            ' value is ignored.
            MyBase.Remove(obj)
        End Sub
        
        ''' <summary>  
        ''' Gets an instance of type <see cref="T:System.String"/> from this <see cref="T:IpObrazac.OsobniBrojCollection"/>.
        ''' </summary>
        ''' <param name="index">Index of the instance of <see cref="T:System.String"/> to get.</param>
        ''' <returns>An instance of type <see cref="T:System.String"/>.</returns>
        Default Public Overloads Property Item(ByVal index As Global.System.Int32) As String
            Get
                ' This throws InvalidCastException if a non-string was stored through the untyped
                ' base members.
                Return CType(MyBase.Item(index), String)
            End Get
            Set(value As String)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
