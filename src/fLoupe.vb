''' <summary>
''' Window that, per the tests, appears centred on the cursor during a pipette press.
''' </summary>
Public Class fLoupe

End Class
