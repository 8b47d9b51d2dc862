' Stand-in for the type library of the SATO label printer's ActiveX control (a device's control that
' can't be had): the protocol and cut settings the screen gives it.
Namespace MLMECONTROLLib

    Public Enum Protocols
        Japanese
    End Enum

    Public Enum OutCuts
        Cutting
    End Enum

End Namespace
