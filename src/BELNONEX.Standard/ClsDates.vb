''' <summary>
''' Date helpers; ClsTimeStamp formats timestamps for logs and exception texts.
''' </summary>
Public Class ClsDates

    Public Class ClsTimeStamp

        Public Shared Function ddMMyyyy_HHmmss(ByVal AdTimeStamp As DateTime) As String
            ' Invariant culture keeps the "/" and ":" separators fixed whatever the machine's
            ' regional settings, and HH is the 24-hour clock.
            Return AdTimeStamp.ToString("dd/MM/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Shared Function ddMMyyyy_HHmmss_ms(ByVal AdTimeStamp As DateTime) As String
            Return AdTimeStamp.ToString("dd/MM/yyyy HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Shared Function HHmmss_ms(ByVal AdTimeStamp As DateTime) As String
            ' fff pads the milliseconds to three digits, e.g. 14:07:09 and 42 ms gives
            ' "14:07:09.042".
            Return AdTimeStamp.ToString("HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class

End Class
