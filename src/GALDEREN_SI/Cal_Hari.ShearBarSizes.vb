Namespace GALDEREN_SI
Partial Module Cal_Hari

    ''' <summary>
    ''' Values of HTK.TKei, the 1-based size number of the shear reinforcement. Single (0) means no
    ''' shear reinforcement, so the section resists shear by its concrete and main bars alone;
    ''' 1 and up index the bar sizes in TKK.tkK / TKK.tkA.
    ''' </summary>
    Public Enum arrTKei
        [Single] = 0
    End Enum

End Module
End Namespace
