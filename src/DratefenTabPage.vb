''' <summary>
''' TabPage subclass with no added members; behaves exactly like TabPage.
''' </summary>
Public Class DratefenTabPage
    Inherits System.Windows.Forms.TabPage
End Class
