''' <summary>
''' Stored as a Byte; BELNONEX is 0 and ICT is 1 by declaration order.
''' </summary>
Public Enum EnumCompany As Byte
    BELNONEX
    ICT
End Enum
