''' <summary>Kind of a payroll element, as stored in IDVRSTAELEMENTA: 1 net, 2 gross.</summary>
Public Enum TipElementaObracuna
    Neto = 1
    Bruto = 2
End Enum
