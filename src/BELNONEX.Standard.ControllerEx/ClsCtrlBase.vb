Imports BELNONEX.Standard.Options

''' <summary>
''' Base of the program's controllers. A controller hangs under a parent controller or under the
''' application controller, and takes the assembly info and options from the application controller.
''' </summary>
Public MustInherit Class ClsCtrlBase
    Inherits ClsObject

    Protected FCtrlParent As ClsObject
    Protected FCtrlApplicationBase As ClsCtrlApplicationBase

    Public Sub New()
    End Sub

    Public Sub New(ByVal ACtrl As ClsCtrlBase)
        FCtrlParent = ACtrl
        FCtrlApplicationBase = ACtrl.FCtrlApplicationBase
    End Sub

    Public Sub New(ByVal ACtrlApplication As ClsCtrlApplicationBase)
        FCtrlParent = ACtrlApplication
        FCtrlApplicationBase = ACtrlApplication
    End Sub

    Public MustOverride Sub Initialize()
    Public MustOverride Sub Execute()
    Public MustOverride Sub Deinitialize()

    ''' <summary>
    ''' The parent controller, or the application controller for a top-level controller.
    ''' </summary>
    Public ReadOnly Property CtrlParent() As ClsObject
        Get
            Return FCtrlParent
        End Get
    End Property

    Public ReadOnly Property AssemblyInfo() As ClsAssemblyInfo
        Get
            Return FCtrlApplicationBase.AssemblyInfo
        End Get
    End Property

    Public ReadOnly Property Options() As ClsOptions
        Get
            Return FCtrlApplicationBase.Options
        End Get
    End Property

    ''' <summary>
    ''' Reads a FormWindowState member name (Normal, Minimized, Maximized), as written by
    ''' WindowStateToString.
    ''' </summary>
    Public Shared Function StringToWindowState(ByVal AsText As String) As FormWindowState
        Return CType([Enum].Parse(GetType(FormWindowState), AsText), FormWindowState)
    End Function

    Public Shared Function WindowStateToString(ByVal AWindowState As FormWindowState) As String
        Return AWindowState.ToString()
    End Function

    ''' <summary>
    ''' Reads a FormStartPosition member name (Manual, CenterScreen, ...), as written by
    ''' StartPositionToString.
    ''' </summary>
    Public Shared Function StringToStartPosition(ByVal AsText As String) As FormStartPosition
        Return CType([Enum].Parse(GetType(FormStartPosition), AsText), FormStartPosition)
    End Function

    Public Shared Function StartPositionToString(ByVal AStartPosition As FormStartPosition) As String
        Return AStartPosition.ToString()
    End Function

End Class
