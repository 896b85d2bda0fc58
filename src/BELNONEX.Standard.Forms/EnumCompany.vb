''' <summary>
''' Backed by Byte; BELNONEX is 0 and ICT is 1 by declaration order.
''' </summary>
Public Enum EnumCompany As Byte

    BELNONEX
    ICT
    De_Jaeger_Automation = BELNONEX
    ICT_Systems = ICT

End Enum
