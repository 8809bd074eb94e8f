Option Strict On
Option Explicit On

Partial Public Class WebForm1

    '''<summary>
    '''objWMPlay control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents objWMPlay As MediaPlayer.MediaPlayer

    '''<summary>
    '''butPlay control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents butPlay As System.Web.UI.WebControls.Button
End Class
