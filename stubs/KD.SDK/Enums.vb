' Sustituto del anfitrión KD (KD.SDK): las enumeraciones que el plug-in usa.
Public Class AppliEnum
    Public Enum ControlKey
        NONE
    End Enum

    Public Enum VirtualKeyCode
        NONE
    End Enum
End Class

Public Class SceneEnum
    Public Enum ObjectInfo
        UPS_PRICE
        DESC_1
        ExportPrice
        poiItemDescriptionClass
    End Enum
End Class

Public Class CatalogEnum
    Public Enum TableId
        tiTableSection
    End Enum

    Public Enum TableSectionInfo
        tsiFMType
    End Enum
End Class
