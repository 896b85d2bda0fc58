' Produces integers from Min upward by StepSize and keeps the latest one in FiCurrent. Reset puts
' FiCurrent one step below Min, so the first MoveNext returns Min itself. Property setters only
' raise FbChanged. The range and step checks in CheckConfiguration run lazily on the next MoveNext
' or Reset, then clear the flag. Changing Min or StepSize does not move Current until Reset is
' called.
Imports System

''' <summary>
''' Integer sequence that steps from Min toward Max by StepSize. Going past Max either wraps back to
''' Min when Loop_ is set, or throws ClsBELNONEXSequenceException.
''' </summary>
Public Class ClsSequence
    Inherits ClsObject

#Region "Defaults"
    Protected Const BDefaultLoop As Boolean = False
    Protected Const IDefaultMin As Int32 = 0
    ''' <summary>
    ''' With Max at Int32.MaxValue no value can exceed it, so running off the end raises an
    ''' OverflowException from the addition rather than a wrap or a sequence exception.
    ''' </summary>
    Protected Const IDefaultMax As Int32 = Int32.MaxValue
    Protected Const IDefaultStep As Int32 = 1
#End Region

#Region "Instance variables"
    Protected FiMin, FiMax, FiStepSize, FiCurrent As Int32
    ''' <summary>
    ''' Starts True so that the Reset inside the constructor validates the initial settings.
    ''' </summary>
    Protected FbChanged As Boolean = True
    Protected FsName As String = String.Empty
    Protected FbLoop As Boolean
#End Region

    Sub New()
        MyClass.New(String.Empty, IDefaultMax)
    End Sub

    Sub New(ByVal AsName As String)
        MyClass.New(AsName, IDefaultMax)
    End Sub

    Sub New(ByVal AsName As String, ByVal AiMax As Integer)
        MyClass.New(AsName, AiMax, BDefaultLoop)
    End Sub

    Sub New(ByVal AsName As String, ByVal AiMax As Integer, ByVal AbLoop As Boolean)
        MyClass.New(AsName, IDefaultMin, AiMax, AbLoop)
    End Sub

    Sub New(ByVal AsName As String, ByVal AiMin As Integer, ByVal AiMax As Integer)
        MyClass.New(AsName, AiMin, AiMax, IDefaultStep)
    End Sub

    Sub New(ByVal AsName As String, ByVal AiMin As Integer, ByVal AiMax As Integer, ByVal AbLoop As Boolean)
        MyClass.New(AsName, AiMin, AiMax, IDefaultStep, AbLoop)
    End Sub

    Sub New(ByVal AsName As String, ByVal AiMin As Integer, ByVal AiMax As Integer, ByVal AiStepSize As Integer)
        MyClass.New(AsName, AiMin, AiMax, AiStepSize, BDefaultLoop)
    End Sub

    Sub New(ByVal AsName As String, ByVal AiMin As Integer, ByVal AiMax As Integer, ByVal AiStepSize As Integer, ByVal AbLoop As Boolean)
        FsName = AsName
        FiMin = AiMin
        FiMax = AiMax
        FiStepSize = AiStepSize
        FbLoop = AbLoop
        ' Invalid settings make the constructor throw, because Reset runs CheckConfiguration.
        Reset()
    End Sub

    Protected Overridable Sub CheckConfiguration()
        If FbChanged Then
            If FiMin > FiMax Then
                Throw New ClsBELNONEXSequenceException(String.Format("The minimum border ({0}) of sequence '{1}' is greater than the maximum border ({2})", FiMin, FsName, FiMax))
            ElseIf FiStepSize > (FiMax - FiMin) Then
                Throw New ClsBELNONEXSequenceException(String.Format("The stepsize ({0}) of sequence '{1}' is greater than the domain [{2}, {3}]", FiStepSize, FsName, FiMin, FiMax))
            End If
            FbChanged = False
        End If
    End Sub

    Public Overridable Function MoveNext() As Integer
        CheckConfiguration()
        ' Example: Min 0, Max 10, step 5, loop on. Reset gives -5, then MoveNext gives 0, 5, 10,
        ' and then 15 > 10 wraps to 0.
        FiCurrent += FiStepSize
        If FiCurrent > FiMax Then
            If FbLoop Then
                ' The wrap lands exactly on Min and drops any overshoot.
                FiCurrent = FiMin
            Else
                Throw New ClsBELNONEXSequenceException(String.Format("Sequence '{0}' has reached maximum value.", FsName))
            End If
        End If
        Return FiCurrent
    End Function

    Public Overridable Sub Reset()
        CheckConfiguration()
        ' Example: Min 3 with step 2 sets Current to 1, so the first MoveNext returns 3.
        FiCurrent = FiMin - StepSize
    End Sub

#Region "Properties"
    Public Overridable ReadOnly Property Current() As Integer
        Get
            ' Before the first MoveNext this is one step below Min, outside the range.
            Return FiCurrent
        End Get
    End Property
    Public Overridable Property Loop_() As Boolean
        Get
            Return FbLoop
        End Get
        Set(ByVal AbNewValue As Boolean)
            FbLoop = AbNewValue
            FbChanged = True
        End Set
    End Property
    Public Overridable Property Max() As Integer
        Get
            Return FiMax
        End Get
        Set(ByVal AiNewValue As Integer)
            FiMax = AiNewValue
            FbChanged = True
        End Set
    End Property
    Public Overridable Property Min() As Integer
        Get
            Return FiMin
        End Get
        Set(ByVal AiNewValue As Integer)
            FiMin = AiNewValue
            FbChanged = True
        End Set
    End Property
    Public Overridable ReadOnly Property Name() As String
        Get
            Return FsName
        End Get
    End Property
    Public Overridable Property StepSize() As Integer
        Get
            Return FiStepSize
        End Get
        Set(ByVal AiNewValue As Integer)
            FiStepSize = AiNewValue
            FbChanged = True
        End Set
    End Property
#End Region

End Class
