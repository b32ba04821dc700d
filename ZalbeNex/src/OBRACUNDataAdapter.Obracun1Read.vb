' Prepares the current OBRACUN1 row for saving and recalculates a derived percentage after it
' loads. ReadRowObracun1 sets the mode from the row state and stores each listed column's original
' value in an m__…Original field. It also flags deleted rows and replaces them with a copy built
' from their original data. OnLoadActionsObracun1 fills POSTOTAKNASTAZ through a VGHelper call,
' using the parent OBRACUN row's date and weekly hours and this row's recognised months. Both
' methods read the rowOBRACUN and rowOBRACUN1 fields, which must be set beforehand.
Partial Public Class OBRACUNDataAdapter
    Inherits MarshalByRefObject
    Implements IDataAdapter, IOBRACUNDataAdapter





    Private Sub ReadRowObracun1()
        Me.Gx_mode = Vallevan.Utils.Mode.FromRowState(Me.rowOBRACUN1.RowState)
        ' An added row has no Original version, so reading one would throw; the Else branch keeps
        ' its current values as the originals instead.
        If Not Me.rowOBRACUN1.RowState = DataRowState.Added Then

            Me.m__SIFRAOPCINESTANOVANJAOriginal = Me.rowOBRACUN1("SIFRAOPCINESTANOVANJA", DataRowVersion.Original)
            Me.m__OBRACUNSKIKOEFICIJENTOriginal = Me.rowOBRACUN1("OBRACUNSKIKOEFICIJENT", DataRowVersion.Original)
            Me.m__PocetakPeriodaOriginal = Me.rowOBRACUN1("PocetakPerioda", DataRowVersion.Original)
            Me.m__ZavrsetakPeriodaOriginal = Me.rowOBRACUN1("ZavrsetakPerioda", DataRowVersion.Original)
            Me.m__ZasticeniIznosOriginal = Me.rowOBRACUN1("ZasticeniIznos", DataRowVersion.Original)
            Me.m__ISKORISTENOOOOriginal = Me.rowOBRACUN1("ISKORISTENOOO", DataRowVersion.Original)
            Me.m__OBRACUNATIPRIREZOriginal = Me.rowOBRACUN1("OBRACUNATIPRIREZ", DataRowVersion.Original)
            Me.m__faktooOriginal = Me.rowOBRACUN1("faktoo", DataRowVersion.Original)
        Else

            Me.m__SIFRAOPCINESTANOVANJAOriginal = Me.rowOBRACUN1("SIFRAOPCINESTANOVANJA")
            Me.m__OBRACUNSKIKOEFICIJENTOriginal = Me.rowOBRACUN1("OBRACUNSKIKOEFICIJENT")
            Me.m__PocetakPeriodaOriginal = Me.rowOBRACUN1("PocetakPerioda")
            Me.m__ZavrsetakPeriodaOriginal = Me.rowOBRACUN1("ZavrsetakPerioda")
            Me.m__ZasticeniIznosOriginal = Me.rowOBRACUN1("ZasticeniIznos")
            Me.m__ISKORISTENOOOOriginal = Me.rowOBRACUN1("ISKORISTENOOO")
            Me.m__OBRACUNATIPRIREZOriginal = Me.rowOBRACUN1("OBRACUNATIPRIREZ")
            Me.m__faktooOriginal = Me.rowOBRACUN1("faktoo")
        End If
        ' A deleted row's current values cannot be read, so later steps work on a copy holding its
        ' original data.
        Me._Gxremove = (Me.rowOBRACUN1.RowState = DataRowState.Deleted)
        If Me._Gxremove Then
            Me.rowOBRACUN1 = CType(Vallevan.Utils.DataSetUtil.CloneOriginalDataRow(Me.rowOBRACUN1), OBRACUNDataSet.OBRACUN1Row)
        End If
    End Sub

    Private Sub OnLoadActionsObracun1()
        ' If any of the three inputs is null, POSTOTAKNASTAZ keeps its existing value.
        If Not (Me.rowOBRACUN.IsDATUMOBRACUNASTAZANull) AndAlso Not (Me.rowOBRACUN.IstjednifondsatiobracunNull) AndAlso Not (Me.rowOBRACUN1.IsBROJPRIZNATIHMJESECINull) Then
            Me.rowOBRACUN1.POSTOTAKNASTAZ = VGHelper.VGOD.PovecanjeKoeficijentaZaStaz(Me.rowOBRACUN1.IDRADNIK, Me.rowOBRACUN.DATUMOBRACUNASTAZA, CInt(Me.rowOBRACUN.tjednifondsatiobracun), CInt(Me.rowOBRACUN1.BROJPRIZNATIHMJESECI), Configuration.ConnectionString.ToString)
        End If
    End Sub

End Class
