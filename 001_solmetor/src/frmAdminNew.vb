''' <summary>
''' Controls come from the designer half; txtPassword is Public, readable outside the form.
''' </summary>
Public Class frmAdminNew

End Class
