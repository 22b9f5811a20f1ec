''' <summary>
''' TabControl subclass with no added members; behaves exactly like TabControl.
''' </summary>
Public Class DratefenTabControl
    Inherits System.Windows.Forms.TabControl
End Class
