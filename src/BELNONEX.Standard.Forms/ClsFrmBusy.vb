''' <summary>
''' Holds controls to display busy data
''' </summary>
''' <remarks>
''' Design concept:
''' 
''' A class to hold busy forms.
''' </remarks>
Public Class ClsFrmBusy
    'OBJECT
    ''' <summary>
    ''' Constructor - Initializes the component
    ''' </summary>
    Public Sub New()
        ' InitializeComponent must run before ProgressText is used, since lblMessage is
        ' Nothing until then.
        MyBase.New()
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub
    'PUBLIC PROPERTIES
#Region " Public Properties "
    ''' <summary>
    ''' The Progress Text displayed on the screen.	
    ''' </summary>
    ''' <value>A string containing the progress text.</value>
    ''' <returns>A string containing the progress text.</returns>
    Public Overridable Property ProgressText() As String
        Get
            ' The label auto-sizes to this text, but the form's client width stays at 354
            ' pixels.
            Return lblMessage.Text
        End Get
        Set(ByVal Value As String)
            lblMessage.Text = Value
        End Set
    End Property
#End Region
End Class
