''' <summary>
'''A cached version of the report 'CrystalReports\rptHZZO.rpt'.
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptHZZO
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' If true, use a static instance of the report document for the CreateReport() method.
  ''' This significantly increases performance, but if runtime changes are made to the 
  ''' report, the report will not reflect those changes. If false, a new instance of the report 
  ''' is created and returned for each call of CreateReport(), this is safe, but slower
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' If true, uses a ReportDocument as a shared source. If this option is set to true then anytime a change occurs in 
  ''' the database or the cachedreport source, these changes will be propogated to all users. If false, the system will
  ''' instantiate a new report every time. When running under a webserver situation, this value should be true for most case.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' Controls the length of time that a report will be held in the cache until it is scavenged.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Creates a new report and assigns the report object(s) to the CachedReportObject
  ''' </summary>
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim doc As rptHZZO = New rptHZZO()
    doc.Site = Me.Site
    Return doc
  End Function

  ''' <summary>
  ''' Generates a customized cache key for the current request.
  ''' </summary>
  ''' <param name="request">Contains custom data that you can use to generate the cache key.</param>
  ''' <returns>Returns the ID that CrystalReportViewer uses as the key for looking up the generated report pages in the cache.</returns>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    Return key
  End Function
End Class

''' <summary>
''' A report document based on the the report 'CrystalReports\rptIPGreske.rpt'.
''' </summary>
Public Class rptIPGreske
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptIPGreske.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptIPGreske.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Create a new instance of the rptIPGreske report.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Returns a value of 'Section1' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section2' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section3' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section4' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section5' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

End Class

''' <summary>
'''A cached version of the report 'CrystalReports\rptIPGreske.rpt'.
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptIPGreske
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' If true, use a static instance of the report document for the CreateReport() method.
  ''' This significantly increases performance, but if runtime changes are made to the 
  ''' report, the report will not reflect those changes. If false, a new instance of the report 
  ''' is created and returned for each call of CreateReport(), this is safe, but slower
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' If true, uses a ReportDocument as a shared source. If this option is set to true then anytime a change occurs in 
  ''' the database or the cachedreport source, these changes will be propogated to all users. If false, the system will
  ''' instantiate a new report every time. When running under a webserver situation, this value should be true for most case.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' Controls the length of time that a report will be held in the cache until it is scavenged.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Creates a new report and assigns the report object(s) to the CachedReportObject
  ''' </summary>
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim doc As rptIPGreske = New rptIPGreske()
    doc.Site = Me.Site
    Return doc
  End Function

  ''' <summary>
  ''' Generates a customized cache key for the current request.
  ''' </summary>
  ''' <param name="request">Contains custom data that you can use to generate the cache key.</param>
  ''' <returns>Returns the ID that CrystalReportViewer uses as the key for looking up the generated report pages in the cache.</returns>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    Return key
  End Function
End Class

''' <summary>
''' A report document based on the the report 'CrystalReports\rptIPP.rpt'.
''' </summary>
Public Class rptIPP
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptIPP.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptIPP.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Create a new instance of the rptIPP report.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Returns a value of 'Section1' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section2' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section3' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section4' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section5' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'mjesec'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_mjesec() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'godina'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_godina() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'mjesto'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_mjesto() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'Naziv'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_Naziv() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(3)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'Adresa'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_Adresa() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(4)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'PLACA_BROJ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_PLACA_BROJ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(5)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'MIR_BROJ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_MIR_BROJ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(6)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'DD_BROJ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_DD_BROJ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(7)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'DIV_BROJ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_DIV_BROJ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(8)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'PLACA_OSNOV'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_PLACA_OSNOV() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(9)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'MIR_OSNOV'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_MIR_OSNOV() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(10)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'DD_OSNOV'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_DD_OSNOV() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(11)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'DIV_OSNOV'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_DIV_OSNOV() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(12)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'PLACA_POREZ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_PLACA_POREZ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(13)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'MIR_POREZ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_MIR_POREZ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(14)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'DD_POREZ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_DD_POREZ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(15)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'DIV_POREZ'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_DIV_POREZ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(16)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'BROJ_UK'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_BROJ_UK() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(17)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'OSNOV_UK'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_OSNOV_UK() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(18)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'POREZ_UK'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_POREZ_UK() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(19)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'OIB'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_OIB() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(20)
    End Get
  End Property

End Class

''' <summary>
'''A cached version of the report 'CrystalReports\rptIPP.rpt'.
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptIPP
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' If true, use a static instance of the report document for the CreateReport() method.
  ''' This significantly increases performance, but if runtime changes are made to the 
  ''' report, the report will not reflect those changes. If false, a new instance of the report 
  ''' is created and returned for each call of CreateReport(), this is safe, but slower
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' If true, uses a ReportDocument as a shared source. If this option is set to true then anytime a change occurs in 
  ''' the database or the cachedreport source, these changes will be propogated to all users. If false, the system will
  ''' instantiate a new report every time. When running under a webserver situation, this value should be true for most case.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' Controls the length of time that a report will be held in the cache until it is scavenged.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Creates a new report and assigns the report object(s) to the CachedReportObject
  ''' </summary>
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim doc As rptIPP = New rptIPP()
    doc.Site = Me.Site
    Return doc
  End Function

  ''' <summary>
  ''' Generates a customized cache key for the current request.
  ''' </summary>
  ''' <param name="request">Contains custom data that you can use to generate the cache key.</param>
  ''' <returns>Returns the ID that CrystalReportViewer uses as the key for looking up the generated report pages in the cache.</returns>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    Return key
  End Function
End Class

''' <summary>
''' A report document based on the the report 'CrystalReports\rptIPPopratni.rpt'.
''' </summary>
Public Class rptIPPopratni
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptIPPopratni.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptIPPopratni.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Create a new instance of the rptIPPopratni report.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Returns a value of 'Section1' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section2' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section3' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section4' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section5' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'brojdatoteka'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_brojdatoteka() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'brojipobrazaca'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_brojipobrazaca() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  ''' <summary>
  ''' Returns the parameter field object for the parameter with name 'godina'. 
  ''' </summary>
  ''' <remarks>
  ''' This is intended to be used to programmatically set the value of the parameter when
  '''  accessing the report through the Cached Report.
  ''' </remarks>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_godina() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

End Class

''' <summary>
'''A cached version of the report 'CrystalReports\rptIPPopratni.rpt'.
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptIPPopratni
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' If true, use a static instance of the report document for the CreateReport() method.
  ''' This significantly increases performance, but if runtime changes are made to the 
  ''' report, the report will not reflect those changes. If false, a new instance of the report 
  ''' is created and returned for each call of CreateReport(), this is safe, but slower
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' If true, uses a ReportDocument as a shared source. If this option is set to true then anytime a change occurs in 
  ''' the database or the cachedreport source, these changes will be propogated to all users. If false, the system will
  ''' instantiate a new report every time. When running under a webserver situation, this value should be true for most case.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' Controls the length of time that a report will be held in the cache until it is scavenged.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Creates a new report and assigns the report object(s) to the CachedReportObject
  ''' </summary>
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim doc As rptIPPopratni = New rptIPPopratni()
    doc.Site = Me.Site
    Return doc
  End Function

  ''' <summary>
  ''' Generates a customized cache key for the current request.
  ''' </summary>
  ''' <param name="request">Contains custom data that you can use to generate the cache key.</param>
  ''' <returns>Returns the ID that CrystalReportViewer uses as the key for looking up the generated report pages in the cache.</returns>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    Return key
  End Function
End Class

''' <summary>
''' A report document based on the the report 'CrystalReports\rptKarticeObustava.rpt'.
''' </summary>
Public Class rptKarticeObustava
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptKarticeObustava.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptKarticeObustava.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Create a new instance of the rptKarticeObustava report.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Returns a value of 'Section1' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section2' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'GroupHeaderSection2' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'GroupHeaderSection1' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'GroupHeaderSection3' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section3' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'GroupFooterSection3' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'GroupFooterSection1' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(7)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'GroupFooterSection2' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(8)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section4' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(9)
    End Get
  End Property

  ''' <summary>
  ''' Returns a value of 'Section5' from the object returned by the SectionNumber property. This is intended to be used when
  ''' accessing the report through the Cached Report.
  ''' </summary>
  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(10)
    End Get
  End Property

End Class

''' <summary>
'''A cached version of the report 'CrystalReports\rptKarticeObustava.rpt'.
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptKarticeObustava
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' If true, use a static instance of the report document for the CreateReport() method.
  ''' This significantly increases performance, but if runtime changes are made to the 
  ''' report, the report will not reflect those changes. If false, a new instance of the report 
  ''' is created and returned for each call of CreateReport(), this is safe, but slower
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' If true, uses a ReportDocument as a shared source. If this option is set to true then anytime a change occurs in 
  ''' the database or the cachedreport source, these changes will be propogated to all users. If false, the system will
  ''' instantiate a new report every time. When running under a webserver situation, this value should be true for most case.
  ''' </summary>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
      '  do nothing
    End Set
  End Property

  ''' <summary>
  ''' Controls the length of time that a report will be held in the cache until it is scavenged.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Creates a new report and assigns the report object(s) to the CachedReportObject
  ''' </summary>
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim doc As rptKarticeObustava = New rptKarticeObustava()
    doc.Site = Me.Site
    Return doc
  End Function

  ''' <summary>
  ''' Generates a customized cache key for the current request.
  ''' </summary>
  ''' <param name="request">Contains custom data that you can use to generate the cache key.</param>
  ''' <returns>Returns the ID that CrystalReportViewer uses as the key for looking up the generated report pages in the cache.</returns>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    Return key
  End Function
End Class

Public Class rptListaIznosaRadnika
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  Public Overrides Property ResourceName() As String
    Get
      Return "rptListaIznosaRadnika.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  Public Overrides Property FullResourceName() As String
    Get
      Return "rptListaIznosaRadnika.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  Public Sub New()
    MyBase.New()
  End Sub

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property DetailSection7() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_NAZIV_FIRME() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_ADRESA_FIRME() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_ADRESA_FIRME2() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_MATICNI_BROJ() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(3)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_TELEFON() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(4)
    End Get
  End Property

  <System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.BrowsableAttribute(False)> _
  Public ReadOnly Property Parameter_FAX() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(5)
    End Get
  End Property

End Class
