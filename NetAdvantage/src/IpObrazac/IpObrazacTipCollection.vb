Imports NetAdvantage
Namespace Global.IpObrazac

    ''' <summary>
    ''' A strongly typed collection of <see cref="T:IpObrazac.IpObrazacTip"/> instances.
    ''' </summary>
    <Global.System.SerializableAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class IpObrazacTipCollection
        Inherits Global.System.Collections.ArrayList

        ''' <summary>
        ''' Adds an instance of type <see cref="T:IpObrazac.IpObrazacTip"/> to the end of this <see cref="T:IpObrazac.IpObrazacTipCollection"/>.
        ''' </summary>
        ''' <param name="obj">The <see cref="T:IpObrazac.IpObrazacTip"/> to be added to the end of this <see cref="T:IpObrazac.IpObrazacTipCollection"/>.</param>
        Public Overloads Function Add(ByVal obj As IpObrazacTip) As IpObrazacTip
            ' The same instance is returned, so a caller can add an item and go on filling it in
            ' one step.
            MyBase.Add(obj)
            Return obj
        End Function

        ''' <summary>
        ''' Creates a new <see cref="T:IpObrazac.IpObrazacTip"/> and adds it to the end of this <see cref="T:IpObrazac.IpObrazacTipCollection"/>.
        ''' </summary>
        ''' <returns>The new <see cref="T:IpObrazac.IpObrazacTip"/>.</returns>
        Public Overloads Function Add() As IpObrazacTip
            ' The new item holds default values only; the caller fills it in through the returned
            ' reference.
            Return Me.Add(New IpObrazacTip)
        End Function

        ''' <summary>
        ''' Inserts an <see cref="T:IpObrazac.IpObrazacTip"/> into this <see cref="T:IpObrazac.IpObrazacTipCollection"/> at the specified index.
        ''' </summary>
        ''' <param name="index">The index where <paramref name="obj"/> is to be inserted</param>
        ''' <param name="obj">The <see cref="T:IpObrazac.IpObrazacTip"/> to be inserted into this <see cref="T:IpObrazac.IpObrazacTipCollection"/>.</param>
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As IpObrazacTip)
            ' Index must be between 0 and Count, otherwise ArrayList throws
            ' ArgumentOutOfRangeException.
            MyBase.Insert(index, obj)
        End Sub

        ''' <summary>
        ''' Removes the specified <see cref="T:IpObrazac.IpObrazacTip"/> from this <see cref="T:IpObrazac.IpObrazacTipCollection"/>.
        ''' </summary>
        ''' <param name="obj">The <see cref="T:IpObrazac.IpObrazacTip"/> to be removed.</param>
        Public Overloads Sub Remove(ByVal obj As IpObrazacTip)
            ' Only the first occurrence found by Equals is removed, and an item not in the list is
            ' ignored.
            MyBase.Remove(obj)
        End Sub

        ''' <summary>
        ''' Gets an instance of type <see cref="T:IpObrazac.IpObrazacTip"/> from this <see cref="T:IpObrazac.IpObrazacTipCollection"/>.
        ''' </summary>
        ''' <param name="index">Index of the instance of <see cref="T:IpObrazac.IpObrazacTip"/> to get.</param>
        ''' <returns>An instance of type <see cref="T:IpObrazac.IpObrazacTip"/>.</returns>
        Default Public Overloads Property Item(ByVal index As Global.System.Int32) As IpObrazacTip
            Get
                ' The base ArrayList members still accept any object, so an element of another
                ' type makes this cast throw InvalidCastException.
                Return CType(MyBase.Item(index), IpObrazacTip)
            End Get
            Set(value As IpObrazacTip)
                MyBase.Item(index) = value
            End Set
        End Property

    End Class

End Namespace
