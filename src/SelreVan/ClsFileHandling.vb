' Collects the full paths of the *.xml files in a folder below the startup directory, and returns
' an empty list if the lookup throws.
Imports System.IO

Public Class ClsFileHandling

    Public Function SearchFireDamperDataFiles(ByVal AsDataFileLocation As String) As ArrayList

        Dim arrFound As New ArrayList
        Try
            'Fire Dampers DATAFOLDER
            arrFound.AddRange(Directory.GetFiles(Application.StartupPath & AsDataFileLocation, "*.xml"))

        Catch ex As Exception

        End Try
        Return arrFound
    End Function


End Class
