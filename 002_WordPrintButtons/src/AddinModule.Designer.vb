Imports AddinExpress.MSO

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Friend WithEvents AdxCommandBarButton28 As AddinExpress.MSO.ADXCommandBarButton
  
  Friend WithEvents AdxCommandBarButton29 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton30 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton31 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton32 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton33 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton34 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton35 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton36 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton37 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton38 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton39 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton40 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton41 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton42 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton43 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton44 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton45 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton46 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton47 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton48 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton49 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton50 As AddinExpress.MSO.ADXCommandBarButton

  Friend WithEvents AdxCommandBarButton51 As AddinExpress.MSO.ADXCommandBarButton

    Private WithEvents AdxWordAppEvents1 As AddinExpress.MSO.ADXWordAppEvents


  Friend WithEvents AdxRibbonGroup3 As AddinExpress.MSO.ADXRibbonGroup

  Friend WithEvents AdxRibbonButton28 As AddinExpress.MSO.ADXRibbonButton
End Class
