''' <summary>
''' Holds one staff member's record: identity and role ID, login strings, personal and contact
''' details, identity document data, picture paths, pay figures, status flags and audit values. Each
''' member is a private field behind a read-write property that returns or stores the value
''' unchanged, so the object does no validation, formatting or cross-field checks. Unset fields keep
''' their language defaults: Nothing for strings, 0 for Integer and Decimal, and Date.MinValue for
''' dates. Callers that fill or save the object must supply every value they rely on.
''' </summary>
Public Class Staffs
   
    Dim _StaffID As Integer
	Public Property StaffID() As Integer
		Get
			Return _StaffID
		End Get
		Set(value As Integer)
			_StaffID = value
		End Set
	End Property
    ''' <summary>
    ''' A bare Integer; nothing here checks it against a StaffRole or that role's Deleted value.
    ''' </summary>
    Dim _StaffRoleID As Integer
	Public Property StaffRoleID() As Integer
		Get
			Return _StaffRoleID
		End Get
		Set(value As Integer)
			_StaffRoleID = value
		End Set
	End Property
    ''' <summary>
    ''' Stored exactly as assigned; the class applies no transformation, so the caller decides what
    ''' form this string holds.
    ''' </summary>
    Dim _StaffPassword As String
	Public Property StaffPassword() As String
		Get
			Return _StaffPassword
		End Get
		Set(value As String)
			_StaffPassword = value
		End Set
	End Property
    Dim _StaffCode As String
	Public Property StaffCode() As String
		Get
			Return _StaffCode
		End Get
		Set(value As String)
			_StaffCode = value
		End Set
	End Property
    ''' <summary>
    ''' Gender is an Integer code, and the class gives the codes no meaning or range.
    ''' </summary>
    Dim _StaffGender As Integer
	Public Property StaffGender() As Integer
		Get
			Return _StaffGender
		End Get
		Set(value As Integer)
			_StaffGender = value
		End Set
	End Property
    Dim _StaffFirstName As String
	Public Property StaffFirstName() As String
		Get
			Return _StaffFirstName
		End Get
		Set(value As String)
			_StaffFirstName = value
		End Set
	End Property
    Dim _StaffLastName As String
	Public Property StaffLastName() As String
		Get
			Return _StaffLastName
		End Get
		Set(value As String)
			_StaffLastName = value
		End Set
	End Property
    Dim _StaffAddress1 As String
	Public Property StaffAddress1() As String
		Get
			Return _StaffAddress1
		End Get
		Set(value As String)
			_StaffAddress1 = value
		End Set
	End Property
    Dim _StaffAddress2 As String
	Public Property StaffAddress2() As String
		Get
			Return _StaffAddress2
		End Get
		Set(value As String)
			_StaffAddress2 = value
		End Set
	End Property
    Dim _StaffCity As String
	Public Property StaffCity() As String
		Get
			Return _StaffCity
		End Get
		Set(value As String)
			_StaffCity = value
		End Set
	End Property
    ''' <summary>
    ''' Province is an Integer code, unlike StaffCity, which is free text.
    ''' </summary>
    Dim _StaffProvince As Integer
	Public Property StaffProvince() As Integer
		Get
			Return _StaffProvince
		End Get
		Set(value As Integer)
			_StaffProvince = value
		End Set
	End Property
    Dim _StaffZipCode As String
	Public Property StaffZipCode() As String
		Get
			Return _StaffZipCode
		End Get
		Set(value As String)
			_StaffZipCode = value
		End Set
	End Property
    Dim _StaffTelephone As String
	Public Property StaffTelephone() As String
		Get
			Return _StaffTelephone
		End Get
		Set(value As String)
			_StaffTelephone = value
		End Set
	End Property
    Dim _StaffMobile As String
	Public Property StaffMobile() As String
		Get
			Return _StaffMobile
		End Get
		Set(value As String)
			_StaffMobile = value
		End Set
	End Property
    Dim _StaffEmail As String
	Public Property StaffEmail() As String
		Get
			Return _StaffEmail
		End Get
		Set(value As String)
			_StaffEmail = value
		End Set
	End Property
    ''' <summary>
    ''' An unset Date reads back as Date.MinValue, not Nothing, so an unset birthday cannot be told
    ''' apart from that value without a separate check.
    ''' </summary>
    Dim _StaffBirthDay As Date
	Public Property StaffBirthDay() As Date
		Get
			Return _StaffBirthDay
		End Get
		Set(value As Date)
			_StaffBirthDay = value
		End Set
	End Property
    Dim _StaffAdditional As String
	Public Property StaffAdditional() As String
		Get
			Return _StaffAdditional
		End Get
		Set(value As String)
			_StaffAdditional = value
		End Set
	End Property
    Dim _StaffIDNumber As String
	Public Property StaffIDNumber() As String
		Get
			Return _StaffIDNumber
		End Get
		Set(value As String)
			_StaffIDNumber = value
		End Set
	End Property
    ''' <summary>
    ''' Issue date and expiration are independent, and nothing enforces that the expiration falls
    ''' after the issue date.
    ''' </summary>
    Dim _StaffIDIssueDate As Date
	Public Property StaffIDIssueDate() As Date
		Get
			Return _StaffIDIssueDate
		End Get
		Set(value As Date)
			_StaffIDIssueDate = value
		End Set
	End Property
    Dim _StaffIDExpiration As Date
	Public Property StaffIDExpiration() As Date
		Get
			Return _StaffIDExpiration
		End Get
		Set(value As Date)
			_StaffIDExpiration = value
		End Set
	End Property
    Dim _StaffBlood As String
	Public Property StaffBlood() As String
		Get
			Return _StaffBlood
		End Get
		Set(value As String)
			_StaffBlood = value
		End Set
	End Property
    ''' <summary>
    ''' Two picture paths are kept, one for server and one for client; neither is derived from the
    ''' other or from ImageFolder.
    ''' </summary>
    Dim _StaffPictureFileServer As String
	Public Property StaffPictureFileServer() As String
		Get
			Return _StaffPictureFileServer
		End Get
		Set(value As String)
			_StaffPictureFileServer = value
		End Set
	End Property
     Dim _StaffPictureFileClient As String
	Public Property StaffPictureFileClient() As String
		Get
			Return _StaffPictureFileClient
		End Get
		Set(value As String)
			_StaffPictureFileClient = value
		End Set
	End Property
     ''' <summary>
     ''' Decimal keeps exact fractional amounts; it reads 0 if never set.
     ''' </summary>
     Dim _BasedSalary As Decimal
	Public Property BasedSalary() As Decimal
		Get
			Return _BasedSalary
		End Get
		Set(value As Decimal)
			_BasedSalary = value
		End Set
	End Property
     ''' <summary>
     ''' Activated and Deleted are Integers, not Booleans, so any integer is accepted, and their
     ''' meaning is decided outside this class.
     ''' </summary>
     Dim _Activated As Integer
	Public Property Activated() As Integer
		Get
			Return _Activated
		End Get
		Set(value As Integer)
			_Activated = value
		End Set
	End Property
     Dim _Deleted As Integer
	Public Property Deleted() As Integer
		Get
			Return _Deleted
		End Get
		Set(value As Integer)
			_Deleted = value
		End Set
	End Property
     Dim _LangID As Integer
	Public Property LangID() As Integer
		Get
			Return _LangID
		End Get
		Set(value As Integer)
			_LangID = value
		End Set
	End Property
     ''' <summary>
     ''' InputDate, InputBy, UpdateDate and UpdateBy are never stamped automatically; callers must
     ''' set them, and the By fields are plain Integers.
     ''' </summary>
     Dim _InputDate As Date
	Public Property InputDate() As Date
		Get
			Return _InputDate
		End Get
		Set(value As Date)
			_InputDate = value
		End Set
	End Property
     Dim _InputBy As Integer
	Public Property InputBy() As Integer
		Get
			Return _InputBy
		End Get
		Set(value As Integer)
			_InputBy = value
		End Set
	End Property
     Dim _UpdateDate As Date
	Public Property UpdateDate() As Date
		Get
			Return _UpdateDate
		End Get
		Set(value As Date)
			_UpdateDate = value
		End Set
	End Property
     Dim _UpdateBy As Integer
	Public Property UpdateBy() As Integer
		Get
			Return _UpdateBy
		End Get
		Set(value As Integer)
			_UpdateBy = value
		End Set
	End Property
     Dim _LastUseDate As Date
	Public Property LastUseDate() As Date
		Get
			Return _LastUseDate
		End Get
		Set(value As Date)
			_LastUseDate = value
		End Set
	End Property
     Dim _ImageFolder As String
	Public Property ImageFolder() As String
		Get
			Return _ImageFolder
		End Get
		Set(value As String)
			_ImageFolder = value
		End Set
	End Property
    ''' <summary>
    ''' A Decimal like BasedSalary, but no relation between the two is computed here.
    ''' </summary>
    Dim _MinPerDay As Decimal
	Public Property MinPerDay() As Decimal
		Get
			Return _MinPerDay
		End Get
		Set(value As Decimal)
			_MinPerDay = value
		End Set
	End Property
    ''' <summary>
    ''' A second password string, stored separately from StaffPassword with no link between them.
    ''' </summary>
    Dim _StaffPasswordPocket As String
	Public Property StaffPasswordPocket() As String
		Get
			Return _StaffPasswordPocket
		End Get
		Set(value As String)
			_StaffPasswordPocket = value
		End Set
	End Property
    ''' <summary>
    ''' AddingFromBranch and StartDrink repeat the same-named Integers on StaffRole; each object
    ''' keeps its own copy.
    ''' </summary>
    Dim _AddingFromBranch As Integer
	Public Property AddingFromBranch() As Integer
		Get
			Return _AddingFromBranch
		End Get
		Set(value As Integer)
			_AddingFromBranch = value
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
