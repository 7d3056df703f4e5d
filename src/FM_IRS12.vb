Option Strict Off
Option Explicit On
Friend Class FM_IRS12
    Inherits System.Windows.Forms.Form
    'SCAFFOLD: to be written
End Class
