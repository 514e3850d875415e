' Stands in for DevExpress.Utils.Locations: where a caption sits beside its control.
Namespace DevExpress.Utils
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum
End Namespace
