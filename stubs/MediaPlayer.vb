' Stand-in for the Windows Media Player ActiveX control's COM interop type (no COM here).
' The player itself runs in the browser; no server code touches this field.
Namespace MediaPlayer
	Public Class MediaPlayer
	End Class
End Namespace
