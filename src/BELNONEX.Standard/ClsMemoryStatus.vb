' Takes a snapshot of system memory figures from the kernel32 GlobalMemoryStatus call and exposes
' it through shared read-only properties and a tab-separated log row. The snapshot lives in one
' Shared structure, so every instance and every property reads the same values, which change only
' when Refresh runs. Creating an instance refreshes the snapshot once. ToString and LogHeader list
' the same eight columns in the same order, so a log can start with LogHeader and then add one
' ToString row per sample.
Imports System.Runtime.InteropServices
Public Class ClsMemoryStatus
    Inherits ClsObject

#Region "Attributes"
    ' MEMORYSTATUS structure.
    Private Structure MEMORYSTATUS
        ''' <summary>
        ''' Field order and sizes follow the MEMORYSTATUS layout that the API fills by reference:
        ''' two 4-byte DWORDs, then pointer-sized SIZE_T fields (8 bytes in a 64-bit process).
        ''' Reordering or resizing one field shifts every value after it.
        ''' </summary>
        Public dwLength As Integer
        Public dwMemoryLoad As Integer
        Public dwTotalPhys As UIntPtr
        Public dwAvailPhys As UIntPtr
        Public dwTotalPageFile As UIntPtr
        Public dwAvailPageFile As UIntPtr
        Public dwTotalVirtual As UIntPtr
        Public dwAvailVirtual As UIntPtr
    End Structure
    ''' <summary>
    ''' All zeros until the first Refresh or constructor call.
    ''' </summary>
    Private Shared m_ms As MEMORYSTATUS
    ''' <summary>
    ''' ByRef passes m_ms itself, so the API fills the shared structure in place.
    ''' </summary>
    Private Declare Sub GlobalMemoryStatus Lib "kernel32.dll" Alias "GlobalMemoryStatus" (ByRef lpBuffer As MEMORYSTATUS)
#End Region

#Region "Construct/Destruct"
	Public Sub New()
		Refresh
	End Sub

#End Region

#Region "Public Methods "
	Public shared Sub Refresh()
		GlobalMemoryStatus(m_ms)
	End Sub
#End Region

#Region "Overloads Functions"
    ''' <summary>
    ''' Values are raw numbers as the API reports them, bytes for the size fields, joined by tabs in
    ''' LogHeader's column order.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ms As String
        ms = m_ms.dwTotalPhys.ToString & vbTab & _
        m_ms.dwTotalPageFile.ToString & vbTab & _
        m_ms.dwTotalVirtual.ToString & vbTab & _
        m_ms.dwAvailPhys.ToString & vbTab & _
        m_ms.dwAvailPageFile.ToString & vbTab & _
        m_ms.dwAvailVirtual.ToString & vbTab & _
        m_ms.dwMemoryLoad.ToString & vbTab & _
        m_ms.dwLength.ToString

        Return ms
    End Function
#End Region

#Region "Public Properties"
    Public Shared ReadOnly Property LogHeader() As String
        Get
            Return "TotalPhysical" & vbTab & _
            "TotalPageFile" & vbTab & _
            "TotalVirtual" & vbTab & _
            "AvailablePhysical" & vbTab & _
            "AvailablePageFile" & vbTab & _
            "AvailableVirtual" & vbTab & _
            "MemoryLoad" & vbTab & _
            "Length"
        End Get
    End Property

    Public Shared ReadOnly Property Length() As Integer
        Get
            Return m_ms.dwLength
        End Get
    End Property

    ''' <summary>
    ''' The API reports memory load as the percentage in use, 0 to 100.
    ''' </summary>
    Public Shared ReadOnly Property MemoryLoad() As Integer
        Get
            Return m_ms.dwMemoryLoad
        End Get
    End Property

    ''' <summary>
    ''' Each size property widens the pointer-sized field to 64 bits, so the same code reads it in
    ''' both 32-bit and 64-bit processes.
    ''' </summary>
    Public Shared ReadOnly Property TotalPhysical() As Long
        Get
            Return m_ms.dwTotalPhys.ToUInt64
        End Get
    End Property

    Public Shared ReadOnly Property AvailablePhysical() As Long
        Get
            Return m_ms.dwAvailPhys.ToUInt64
        End Get
    End Property

    Public Shared ReadOnly Property TotalPageFile() As Long
        Get
            Return m_ms.dwTotalPageFile.ToUInt64
        End Get
    End Property

    Public Shared ReadOnly Property AvailablePageFile() As Long
        Get
            Return m_ms.dwAvailPageFile.ToUInt64
        End Get
    End Property

    Public Shared ReadOnly Property TotalVirtual() As Long
        Get
            Return m_ms.dwTotalVirtual.ToUInt64
        End Get
    End Property

    Public Shared ReadOnly Property AvailableVirtual() As Long
        Get
            Return m_ms.dwAvailVirtual.ToUInt64
        End Get
    End Property
#End Region

End Class
