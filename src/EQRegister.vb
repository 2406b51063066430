' The equipment register form of the larger program; SEQRegister only declares a field of this type.
Public Class EQRegister
End Class
