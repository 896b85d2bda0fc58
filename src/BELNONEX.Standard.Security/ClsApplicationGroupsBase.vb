''' <summary>
''' Utility class to store the groups and permissions of your specific application.
''' <example>This is a example of how to populate this class.
''' <list type="table">
''' <item>Groups<term>Permissions</term></item>
''' <item></item>
''' </list>
''' </example>
''' </summary>
''' <remarks>Create your groups and permissions inside the Public Sub New()</remarks>
Public MustInherit Class ClsApplicationGroupsBase
	Inherits ClsGroupCollection

	Protected MustOverride Sub CreateGroups()

	Public Sub New()
		' CreateGroups runs from the base constructor, before the derived class's field
		' initializers and constructor body run. Derived fields still hold their default values
		' inside it.
		CreateGroups()
	End Sub
End Class
