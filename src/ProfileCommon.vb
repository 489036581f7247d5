''' <summary>
''' Adds no members, so all profile property access and saving comes from ProfileBase.
''' </summary>
Public Class ProfileCommon
    Inherits System.Web.Profile.ProfileBase
End Class
