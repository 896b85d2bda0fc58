Imports DevExpress.XtraReports.UI

Namespace Global.SelreVan_Reports

    ''' <summary>Report of a circular damper selection, over a ReportDamperInfo.</summary>
    Public Class ReportCircular
        Inherits XtraReport

        Public Sub New(ByVal AInfo As SelreVan.ReportDamperInfo)
            Name = "ReportCircular"
            DataSource = AInfo
        End Sub
    End Class

    ''' <summary>Report of a rectangular damper selection, over a ReportDamperInfo.</summary>
    Public Class ReportRectangular
        Inherits XtraReport

        Public Sub New(ByVal AInfo As SelreVan.ReportDamperInfo)
            Name = "ReportRectangular"
            DataSource = AInfo
        End Sub
    End Class

    ''' <summary>Report of a circular grille selection, over a ReportGrillInfo.</summary>
    Public Class ReportCircularGrill
        Inherits XtraReport

        Public Sub New(ByVal AInfo As SelreVan.ReportGrillInfo)
            Name = "ReportCircularGrill"
            DataSource = AInfo
        End Sub
    End Class

    ''' <summary>Report of a rectangular grille selection, over a ReportGrillInfo.</summary>
    Public Class ReportRectangularGrill
        Inherits XtraReport

        Public Sub New(ByVal AInfo As SelreVan.ReportGrillInfo)
            Name = "ReportRectangularGrill"
            DataSource = AInfo
        End Sub
    End Class

    ''' <summary>Report of a circular image-only type, over a ReportImageInfo.</summary>
    Public Class ReportCircularImage
        Inherits XtraReport

        Public Sub New(ByVal AInfo As SelreVan.ReportImageInfo)
            Name = "ReportCircularImage"
            DataSource = AInfo
        End Sub
    End Class

    ''' <summary>Report of a rectangular image-only type, over a ReportImageInfo.</summary>
    Public Class ReportRectangularImage
        Inherits XtraReport

        Public Sub New(ByVal AInfo As SelreVan.ReportImageInfo)
            Name = "ReportRectangularImage"
            DataSource = AInfo
        End Sub
    End Class

End Namespace
