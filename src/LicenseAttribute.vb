''' <summary>
''' Marks a class with the kind of licence it is under; nothing reads the mark.
''' </summary>
<AttributeUsage(AttributeTargets.Class)>
Public NotInheritable Class LicenseAttribute
    Inherits Attribute

    Public Sub New(type As LicenseType)
    End Sub
End Class

Public Enum LicenseType
    Licensed
End Enum
