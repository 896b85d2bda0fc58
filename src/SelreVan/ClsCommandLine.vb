''' <summary>
''' Holds shared command-line definitions: two options, optAuto and optInfo, and one variable,
''' varConfig, available program-wide.
''' </summary>
Public Class ClsCommandLine

    Public Shared optAuto As BELNONEX.Standard.CommandLine.ClsCmdLnOption
    Public Shared optInfo As BELNONEX.Standard.CommandLine.ClsCmdLnOption
    Public Shared varConfig As BELNONEX.Standard.CommandLine.ClsCmdLnVariable

End Class
