''' <summary>
''' Plain data holder pairing a staff ID with a StartDrink Integer; both start at 0 and accept any
''' value.
''' </summary>
Public Class DrinkStaff
	Dim _StaffID As Integer
	Public Property StaffID() As Integer
		Get
			Return _StaffID
		End Get
		Set(value As Integer)
			_StaffID = value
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
