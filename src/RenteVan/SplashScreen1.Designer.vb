Namespace RenteVan
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SplashScreen1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProductName As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents Sfpgformatlayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Rlspgformatlayout As System.Windows.Forms.TableLayoutPanel
    Private components As System.ComponentModel.IContainer
End Class
End Namespace
