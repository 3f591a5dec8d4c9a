''' <summary>
''' Defines an empty form class with no members or behaviour of its own.
''' </summary>
Public Class FrmInvSearch

End Class
