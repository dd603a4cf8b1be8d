''' <summary>
''' Shown modeless by the OK of the start-up dialogs while Form1_Load works; Form1_Load closes it.
''' </summary>
Public Class WaitDialog

End Class
