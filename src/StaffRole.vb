''' <summary>
''' Stores a staff role's ID, level, name and three further Integer values, each behind a property
''' that reads and writes its backing field directly.
''' </summary>
Public Class StaffRole
	Dim _StaffRoleID As Integer
	Public Property StaffRoleID() As Integer
		Get
			Return _StaffRoleID
		End Get
		Set(value As Integer)
			_StaffRoleID = value
		End Set
	End Property

	Dim _StaffRoleLevel As Integer
	Public Property StaffRoleLevel() As Integer
		Get
			Return _StaffRoleLevel
		End Get
		Set(value As Integer)
			_StaffRoleLevel = value
		End Set
	End Property

	Dim _StaffRoleName As String
	Public Property StaffRoleName() As String
		Get
			Return _StaffRoleName
		End Get
		Set(value As String)
			_StaffRoleName = value
		End Set
	End Property

	''' <summary>
	''' Deleted is an Integer, so any value is accepted; the class does not limit it to 0 or 1 or
	''' act on it.
	''' </summary>
	Dim _Deleted As Integer
	Public Property Deleted() As Integer
		Get
			Return _Deleted
		End Get
		Set(value As Integer)
			_Deleted = value
		End Set
	End Property

	Dim _AddingFromBranch As Integer
	Public Property AddingFromBranch() As Integer
		Get
			Return _AddingFromBranch
		End Get
		Set(value As Integer)
			_AddingFromBranch = value
		End Set
	End Property

	''' <summary>
	''' StartDrink also appears on DrinkStaff and DrinkStaffRole; the copies are independent and
	''' nothing here keeps them in step.
	''' </summary>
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
