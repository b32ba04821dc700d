Imports NetAdvantage
Namespace Global.IpObrazac

    ''' <summary>  
    ''' Contains all global declarations.
    ''' </summary>
    Public Module Declarations

        ''' <summary>  
        ''' Specifies the schema version.
        ''' </summary>
        Public Const SchemaVersion As String = "http://e-porezna.porezna-uprava.hr/obrasci/ip/v2-0"

    End Module
End Namespace
