''' <summary>
''' Same shape as DrinkStaff but keyed by a staff role ID; each property passes values straight to
''' its backing field.
''' </summary>
Public Class DrinkStaffRole
	Dim _StaffRoleID As Integer
	Public Property StaffRoleID() As Integer
		Get
			Return _StaffRoleID
		End Get
		Set(value As Integer)
			_StaffRoleID = value
		End Set
	End Property
	Dim _StartDrink As Integer
	Public Property StartDrink() As Integer
		Get
			Return _StartDrink
		End Get
		Set(value As Integer)
			_StartDrink = value
		End Set
	End Property
End Class
