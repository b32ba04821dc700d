' The typed report classes that the screens create, in the shape of those in Reports.designer.vb.
' Each names its compiled-in layout (CrystalReports\<name>.rpt); setting the names has no effect.
' Sections, report objects and subreports (rptOstaleIsplate.rpt, rptSati.rpt, rptTotali.rpt,
' Zaglavlje.rpt) are reached through ReportDefinition and OpenSubreport.

Public Class ispisListeVirmana
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  ''' <summary>
  ''' ResourceName is one of the three overrides every class in this file supplies, and each of them
  ''' returns only a constant, so no instance can point at any other layout. The override keeps a
  ''' Get and a Set because a Visual Basic override must be read-write like the base property it
  ''' replaces. The empty setter exists only to satisfy that rule.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      ' The string is the class name followed by .rpt, with the same spelling and case. The
      ' FullResourceName getter below returns the identical string.
      Return "ispisListeVirmana.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  ''' <summary>
  ''' NewGenerator has the same shape in every class here: a getter fixed to True and a setter that
  ''' drops its argument. Assigning False to an instance therefore leaves the flag reading True.
  ''' </summary>
  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  ''' <summary>
  ''' FullResourceName returns the bare file name, with no namespace or folder prefix in front. That
  ''' makes it equal to ResourceName rather than a longer, qualified form of it.
  ''' </summary>
  Public Overrides Property FullResourceName() As String
    Get
      ' Renaming this layout means changing this literal and the one in ResourceName together. If
      ' only one is edited, the two properties name different files.
      Return "ispisListeVirmana.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' ispisListeVirmana2013 inherits ReportClass directly rather than deriving from ispisListeVirmana.
''' A change made to either of the two classes is therefore not seen by the other. Only the 2013
''' suffix in the resource string tells their layouts apart.
''' </summary>
Public Class ispisListeVirmana2013
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      ' Keep the 2013 suffix in both getters of this class.
      Return "ispisListeVirmana2013.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "ispisListeVirmana2013.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' This class and rptGodisnjiObracunPoreza_Dnr share one stem up to the underscore. Only the text
''' after the underscore separates their two resource strings.
''' </summary>
Public Class rptGodisnjiObracunPoreza_Analitika
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      ' The underscore is part of the file name and is returned as it stands.
      Return "rptGodisnjiObracunPoreza_Analitika.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptGodisnjiObracunPoreza_Analitika.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' This is the _Dnr sibling of the class above. Its two getters return only its own suffixed name.
''' </summary>
Public Class rptGodisnjiObracunPoreza_Dnr
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptGodisnjiObracunPoreza_Dnr.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptGodisnjiObracunPoreza_Dnr.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptHUB3AVirman follows the same three-override pattern. Only the returned name differs from the
''' classes around it.
''' </summary>
Public Class rptHUB3AVirman
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      ' Mixed capitals and digits in the name are returned unchanged, so the string matches the
      ' class name exactly.
      Return "rptHUB3AVirman.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptHUB3AVirman.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptHZZO has the shortest name in this file. Its getters return the four upper-case letters after
''' rpt, followed by .rpt.
''' </summary>
Public Class rptHZZO
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptHZZO.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptHZZO.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptIspisRadnik names a single layout file. Like every other class here, it carries no state of
''' its own beyond the constants in its getters.
''' </summary>
Public Class rptIspisRadnik
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptIspisRadnik.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptIspisRadnik.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptListaIznosaRadnika2 shares its stem with the two Portrait classes that follow. Only the
''' trailing 2 separates its string from theirs.
''' </summary>
Public Class rptListaIznosaRadnika2
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptListaIznosaRadnika2.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptListaIznosaRadnika2.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptListaIznosaRadnikaPortrait and rptListaIznosaRadnikaPortrait2 differ only by the final digit.
''' Choosing the wrong class silently loads the other layout, because both exist and both resolve.
''' </summary>
Public Class rptListaIznosaRadnikaPortrait
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptListaIznosaRadnikaPortrait.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptListaIznosaRadnikaPortrait.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' The 2 in this class name also appears in both of its getters. Dropping it from either getter
''' makes that getter name the layout of the class above.
''' </summary>
Public Class rptListaIznosaRadnikaPortrait2
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptListaIznosaRadnikaPortrait2.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptListaIznosaRadnikaPortrait2.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptMaticniKarton and rptMaticniKartonPortrait are independent classes. Each returns its own
''' constant, and neither reads or overrides the other.
''' </summary>
Public Class rptMaticniKarton
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptMaticniKarton.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptMaticniKarton.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' Portrait here is part of the name that follows rptMaticniKarton in both getters.
''' </summary>
Public Class rptMaticniKartonPortrait
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptMaticniKartonPortrait.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptMaticniKartonPortrait.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptnovivirmanilaser is written entirely in lower case, and its getters keep that casing.
''' Changing the case in one getter makes it differ from the other.
''' </summary>
Public Class rptnovivirmanilaser
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptnovivirmanilaser.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptnovivirmanilaser.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptObrazacID is followed by rptObrazacID2011, which returns a separate name with 2011 appended.
''' </summary>
Public Class rptObrazacID
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptObrazacID.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptObrazacID.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' The 2011 suffix is the only difference between this class and rptObrazacID. It must appear in
''' both of its getters.
''' </summary>
Public Class rptObrazacID2011
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptObrazacID2011.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptObrazacID2011.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptObrazacIP pairs with rptObrazacIP2011 in the same way that rptObrazacID pairs with
''' rptObrazacID2011.
''' </summary>
Public Class rptObrazacIP
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptObrazacIP.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptObrazacIP.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' Both getters here end in 2011.rpt, while the otherwise identical class above ends in IP.rpt.
''' </summary>
Public Class rptObrazacIP2011
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptObrazacIP2011.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptObrazacIP2011.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptOtpremnina names one layout. Its three overrides follow the same template as every other
''' class in the file.
''' </summary>
Public Class rptOtpremnina
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptOtpremnina.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptOtpremnina.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptPlatnaDD shares its rptPlatna prefix with rptPlatnaLista and rptPlatnaListaBezKP. Each of the
''' three returns a different full name.
''' </summary>
Public Class rptPlatnaDD
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptPlatnaDD.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptPlatnaDD.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptPlatnaLista is the prefix of rptPlatnaListaBezKP's name. Only the BezKP suffix separates
''' those two strings.
''' </summary>
Public Class rptPlatnaLista
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptPlatnaLista.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptPlatnaLista.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' BezKP appears in both getters of this class and in neither getter of rptPlatnaLista.
''' </summary>
Public Class rptPlatnaListaBezKP
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptPlatnaListaBezKP.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptPlatnaListaBezKP.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptPotpisnaLista returns its own name in both getters. It shares no code with the other Lista
''' classes in this file.
''' </summary>
Public Class rptPotpisnaLista
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptPotpisnaLista.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptPotpisnaLista.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptProsjekPlace returns only its own constant name.
''' </summary>
Public Class rptProsjekPlace
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptProsjekPlace.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptProsjekPlace.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapBruto is the first of the classes whose names start with rptRekap. Each of them returns
''' its own distinct name.
''' </summary>
Public Class rptRekapBruto
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapBruto.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapBruto.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapDoprinos and rptRekapDoprinosa differ only by the trailing a. Both are separate layouts,
''' so a one-letter slip in a caller or in a getter selects the other file without any error.
''' </summary>
Public Class rptRekapDoprinos
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapDoprinos.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapDoprinos.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' This class is the one whose name ends in an extra a; keep that letter in both getters.
''' </summary>
Public Class rptRekapDoprinosa
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapDoprinosa.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapDoprinosa.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapFiksne returns its own name in both getters, following the same pattern as the other
''' rptRekap classes.
''' </summary>
Public Class rptRekapFiksne
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapFiksne.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapFiksne.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapIsplata is paired with rptRekapIsplata2013 below, and the suffix is all that separates
''' their two names.
''' </summary>
Public Class rptRekapIsplata
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapIsplata.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapIsplata.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' The 2013 suffix must stay in both getters here. Without it, both would return the name used by
''' rptRekapIsplata.
''' </summary>
Public Class rptRekapIsplata2013
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapIsplata2013.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapIsplata2013.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapitulacijaObracun starts with rptRekap, but the letters that follow differ from those of
''' the shorter rptRekap classes, so its name matches none of theirs.
''' </summary>
Public Class rptRekapitulacijaObracun
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapitulacijaObracun.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapitulacijaObracun.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapKreditne returns only its own constant in both getters.
''' </summary>
Public Class rptRekapKreditne
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapKreditne.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapKreditne.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapNeto follows the same pattern as rptRekapBruto above.
''' </summary>
Public Class rptRekapNeto
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapNeto.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapNeto.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapOlaksice keeps the three overrides identical in shape to those of its rptRekap siblings.
''' </summary>
Public Class rptRekapOlaksice
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapOlaksice.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapOlaksice.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapPorez returns only its own name in both getters.
''' </summary>
Public Class rptRekapPorez
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapPorez.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapPorez.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptRekapPostotne is the last of the rptRekap classes in this file.
''' </summary>
Public Class rptRekapPostotne
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptRekapPostotne.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptRekapPostotne.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptStaraPlatnaLista is a separate class from rptPlatnaLista. Its name contains Stara before
''' PlatnaLista, so its string and theirs differ.
''' </summary>
Public Class rptStaraPlatnaLista
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptStaraPlatnaLista.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptStaraPlatnaLista.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptVirmaniNaloziPrilog1Novi has a digit in the middle of its name. Both getters keep it, in the
''' same position.
''' </summary>
Public Class rptVirmaniNaloziPrilog1Novi
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptVirmaniNaloziPrilog1Novi.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptVirmaniNaloziPrilog1Novi.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' rptZbirnaListaIznosaObracunaZAP1 has the longest name here. Both getters must spell it out in
''' full, including the trailing ZAP1.
''' </summary>
Public Class rptZbirnaListaIznosaObracunaZAP1
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptZbirnaListaIznosaObracunaZAP1.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptZbirnaListaIznosaObracunaZAP1.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' stranicaAnova and stranicabnova differ in a single letter, and also in its case: A is upper case
''' here and b is lower case in the next class.
''' </summary>
Public Class stranicaAnova
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      ' The capital A is kept exactly in both getters of this class.
      Return "stranicaAnova.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "stranicaAnova.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class

''' <summary>
''' stranicabnova keeps its lower-case b in both getters. Its three overrides are the last in this
''' file and follow the same constant-only pattern as the rest.
''' </summary>
Public Class stranicabnova
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "stranicabnova.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "stranicabnova.rpt"
    End Get
    Set(ByVal value As String)
    End Set
  End Property
End Class
