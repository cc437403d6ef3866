''' <summary>
''' Plain holder of one member record with no logic; every property is auto-implemented and freely
''' readable and settable. Gender, province, Activated, Deleted and similar markers are integers
''' rather than enums or Booleans, so nothing here limits their values. Dates such as birthday, ID
''' issue and expiry, membership expiry and last use are non-nullable DateTime, so an unset one
''' reads as DateTime.MinValue. Password, codes and phone numbers are plain strings without format
''' or length checks.
''' </summary>
Public Class Members
    Property MemberID As Integer
    Property MemberGroupID As Integer
    Property MemberPassword As String
    Property MemberCode As String
    Property MemberGender As Integer
    Property MemberFirstName As String
    Property MemberLastName As String
    Property MemberAddress1 As String
    Property MemberAddress2 As String
    Property MemberCity As String
    Property MemberProvince As Integer
    Property MemberZipCode As String
    Property MemberTelephone As String
    Property MemberMobile As String
    Property MemberFax As String
    Property MemberEmail As String
    Property MemberBirthDay As DateTime
    Property MemberAdditional As String
    Property MemberIDNumber As String
    Property MemberIDIssueDate As DateTime
    Property MemberIDExpiration As DateTime
    Property MemberBlood As String
    Property MemberPictureFileServer As String
    Property MemberPictureFileClient As String
    Property Activated As Integer
    Property MemberExpiration As DateTime
    Property Deleted As Integer
    Property LangID As Integer
    Property InputDate As DateTime
    Property InputBy As Integer
    Property UpdateDate As DateTime
    Property UpdateBy As Integer
    Property LastUseDate As DateTime
    Property ImageFolder As String
    Property MemberMainPrice As Integer
    Property InsertAtProductLevelID As Integer
    Property AlreadyExportToHQ As Integer
    Property IsCreateCard As Integer
    Property MemberDepartmentID As Integer
End Class
