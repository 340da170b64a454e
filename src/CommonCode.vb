''' <summary>
''' Holds the SWIDs enumeration, which gives seven names fixed integer values.
''' </summary>
Public Class CommonCode

    Enum SWIDs
        HNVR4 = 683
        HNVR16 = 684
        FVMSR = 686
        TNVR4 = 430
        TNVR16 = 431
        ONVR4 = 432
        ONVR16 = 433
    End Enum
End Class
