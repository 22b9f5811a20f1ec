''' <summary>
''' GroupBox subclass with no added members; behaves exactly like GroupBox.
''' </summary>
Public Class DratefenGroupBox
    Inherits System.Windows.Forms.GroupBox
End Class
