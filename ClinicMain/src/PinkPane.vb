Imports Clinic.BLL
Imports Clinic.Data

Partial Public Class PinkPane

    Inherits System.Windows.Forms.UserControl

End Class
