Partial Public Class PressureForm
    Inherits Form

End Class
