''' <summary>
''' Has no members, so it neither starts the application nor opens these dialogs.
''' </summary>
Public Class Program

End Class
