''' <summary>
''' Base class to allow substract the groups of any user.
''' </summary>
''' <remarks>This class is constructed to be used in conjunction with
''' ClsUser object. By implementing a package of groups under your 
''' specific application you will have a <b>full secure AGL</b> for each
''' user under your system.
''' <para>
''' <example>Look at this example to understand the implementation of an
''' <b>Account General Ledger (AGL)</b>
''' <code>
''' Imports Garrilix.Owner.Selsavan.My
''' Imports Garrilix.Owner.Selsavan.My.Environment.SystemOnAir
''' Imports Garrilix.Owner.Selsavan.Modules.ModuleSecurity
''' 
''' Namespace Selsavan
'''   Namespace System
'''  Namespace Security
'''    Namespace Groups
'''      Namespace AGL
'''        Public NotInheritable Class ClsGroupSalesUser
'''          Inherits ClsGroup
'''            
'''          Protected Friend Sub New()
'''            MyBase.New("SelsavanUserSalesGroup", Release, 1, 1)
'''            
'''          End Sub
'''          
'''          Public Overrides ReadOnly Property Caption() As String
'''            Get
'''              Return ApplicationTitle
'''            End Get
'''          End Property
'''        End Class
'''        
'''        Public NotInheritable Class ClsGroupSalesAdmin
'''          Inherits ClsGroup
'''          
'''          Protected Friend Sub New()
'''            MyBase.New("SelsavanAdminSalesGroup", Release, 2, 1)
'''            
'''          End Sub
'''          
'''          Public Overrides ReadOnly Property Caption() As String
'''            Get
'''              Return ApplicationTitle
'''            End Get
'''          End Property
'''        End Class
'''        
'''        Public NotInheritable Class ClsGroupSales
'''          Inherits ClsGroup
'''          
'''          Protected Friend Sub New()
'''            MyBase.New("SelsavanSalesGroup", Release, 2, 0)
'''          End Sub
'''        End Class
'''          
'''      End Namespace
'''    End Namespace
'''  End Namespace
'''End Namespace
''' </code>
''' </example>
''' </para></remarks>
Public Class ClsGroup
	Inherits ClsObject

	Protected FsName As String
	Protected FsCaption As String
	Protected FiWeight As Integer
	Protected FiWeightGroup As Integer
	Protected FcollGroups As ClsGroupCollection = Nothing


	''' <summary>
	''' Name is the Windows group checked for membership. WeightGroup is the family. Weight is the
	''' rank within that family, and a higher rank covers a lower one.
	''' </summary>
	Sub New(ByVal AsName As String, _
		ByVal AsCaption As String, _
		ByVal AiWeightGroup As Integer, _
		ByVal AiWeight As Integer)

		MyBase.New()
		FsName = AsName
		FsCaption = AsCaption
		FiWeightGroup = AiWeightGroup
		FiWeight = AiWeight
	End Sub

	Sub New(ByVal AsName As String, _
		ByVal AsCaption As String, _
		ByVal AiWeight As Integer)

		' All groups made with this overload land in family 0, so they rank against each other.
		Me.New(AsName, AsCaption, 0, AiWeight)
	End Sub

	Sub New(ByVal AsName As String, ByVal AiWeight As Integer)
		' The caption is the same as the name.
		Me.New(AsName, AsName, AiWeight)
	End Sub

	''' <summary>
	''' Indicates if this group has coverage over another group.
	''' </summary>
	''' <param name="AAccessRight">Specify a group of the same type, extending the ClsGroup object.</param>
	''' <returns>True if the group specified in the parameter has minor weight amongst 
	''' the same WeightGroup.</returns>
	''' <remarks>By using the properties Name, Weight and WeightGroup the developer can <b>create
	''' groups and permisions works in integrated method</b> for every user management.
	''' <para>
	''' <example>Study this example
	''' <code>
	''' 	Dim LaAccessUserGroup As ClsGroup = New ClsGroupSalesUser()
	''' 	Dim LAccessAdminGroup As ClsGroup = New ClsGroupSalesAdmin()
	''' 	
	''' 	macro.beginLogging()
	''' 	macro.log(LaAccessUserGroup.Covers(LAccessAdminGroup)) 'False
	''' 	macro.log(LAccessAdminGroup.Covers(LaAccessUserGroup)) 'True
	''' 	macro.log(LAccessAdminGroup.Covers(LAccessAdminGroup)) 'True
	''' </code>
	''' </example>
	''' </para>
	''' </remarks>
	Public Function Covers(ByVal AAccessRight As ClsGroup) As Boolean
		' And binds tighter than Or, so this reads as (same family And Weight >= other) Or same
		' name. Both sides are always evaluated, so a Nothing argument throws. For example,
		' (family 2, weight 3) covers (2, 1) and (2, 3) but not (1, 0). Two different groups of
		' one family with equal weight cover each other.
		Return WeightGroup = AAccessRight.WeightGroup _
		 And Weight >= AAccessRight.Weight _
		  Or Name = AAccessRight.Name
	End Function

	''' <summary>
	''' Is set when the group is added to a collection of groups.
	''' </summary>
	''' <value></value>
	''' <remarks></remarks>
	Protected Friend Property Collection() As ClsGroupCollection
		Get
			' Set by ClsGroupCollection.Add. If a group is added to a second collection, it points
			' to the last one. A non-Nothing value makes ClsUser.MemberOf search the whole family.
			Return FcollGroups
		End Get
		Set(ByVal Value As ClsGroupCollection)
			FcollGroups = Value
		End Set
	End Property

	''' <summary>
	''' Return the name of the group.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable ReadOnly Property Name() As String
		Get
			Return FsName
		End Get
	End Property

	''' <summary>
	''' Return a short description for the group/right.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks>Used basically to provide to the group/right some 
	''' free space for documentation.
	''' </remarks>
	Public Overridable ReadOnly Property Caption() As String
		Get
			Return FsCaption
		End Get
	End Property


	''' <summary>
	''' Class property used to broke down the group and permissions into 
	''' smaller groups.
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks>Allow define the preference and hierarchy for each group/right.</remarks>
	Public Overridable ReadOnly Property Weight() As Integer
		Get
			Return FiWeight
		End Get
	End Property

	''' <summary>
	''' Return the weight of grouping properties. 
	''' </summary>
	''' <value></value>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Overridable ReadOnly Property WeightGroup() As Integer
		Get
			Return FiWeightGroup
		End Get
	End Property
End Class
