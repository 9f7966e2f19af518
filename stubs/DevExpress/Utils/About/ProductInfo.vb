' Stand-in for the DevExpress product description that the About dialog of DevExpress/src shows: the product
' kinds, release stages, and the details of one product.
Namespace DevExpress.Utils.About

    Public Enum ProductKind
        [Default]
        XtraGrid
        XtraEditors
        XtraBars
        XtraPrintingSystem
        XtraReports
        XtraTreeList
        XtraVGrid
        XtraNavBar
        XtraPivotGrid
        XtraScheduler
        XtraCharts
        XtraLayout
        XPO
        ASPxGrid
        ASPxNavSuite
        DXperiencePro
        DXperienceEnt
    End Enum

    ''' <summary>The release stage of a product.</summary>
    Public Enum ProductInfoStage
        [Default]
        Beta
        Registered
    End Enum

    ''' <summary>A product's title, the type whose assembly gives its version, its kind and stage.</summary>
    Public Class ProductInfo
        Public Sub New(ByVal title As String, ByVal versionType As Type, ByVal kind As ProductKind)
            Me.New(title, versionType, kind, ProductInfoStage.Default)
        End Sub

        Public Sub New(ByVal title As String, ByVal versionType As Type, ByVal kind As ProductKind, ByVal stage As ProductInfoStage)
            Me.Title = title
            Me.VersionType = versionType
            Me.Kind = kind
            Me.Stage = stage
        End Sub

        Public ReadOnly Property Title As String
        Public ReadOnly Property VersionType As Type
        Public ReadOnly Property Kind As ProductKind
        Public ReadOnly Property Stage As ProductInfoStage

        Public ReadOnly Property IsBetaVersion As Boolean
            Get
                Return Stage = ProductInfoStage.Beta
            End Get
        End Property
    End Class
End Namespace
