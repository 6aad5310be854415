Partial Class PinkPane
    Inherits System.Windows.Forms.UserControl

End Class
