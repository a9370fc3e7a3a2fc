' Declares three module-level enumerations whose members carry explicit integer values from zero,
' so their numbers stay fixed if members are reordered.
Module mdlEnumNConst

    Public Enum eMa_truong
        PELRINO = 0
        BELTAREX = 1
        QUADEDEX = 2
        ZALTERIA = 3
        IXLAVIO = 4
        DRAVEDOR = 5
        PRITELIX = 6
        OBSADEX = 7
    End Enum

    Public Enum DatabaseType
        SQLServer = 0
        Oralce9i = 1
    End Enum

    Public Enum LoaiSuKien
        Them = 0
        Sua = 1
        Xoa = 2
    End Enum
End Module
