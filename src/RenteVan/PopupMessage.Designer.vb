Namespace RenteVan
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PopupMessage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
End Namespace
