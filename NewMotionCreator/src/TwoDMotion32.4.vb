' Converts between pixels and twips (1440 per inch) per axis, using the DPI of a caller-supplied
' Graphics; each call disposes that Graphics, so callers must pass a fresh one every time.
Partial Friend Class TwoDMotion32
	Inherits System.Windows.Forms.Form

	Public Function PixelsToTwipsX(ByVal p As Single, ByVal gSDG As System.Drawing.Graphics) As Single
		With gSDG
			' At 96 DPI, 1440/96 gives 15 twips per pixel, so 10 pixels become 150 twips.
			PixelsToTwipsX = p * (1440 / .DpiX)
			Call .Dispose()
		End With
	End Function
	Public Function PixelsToTwipsY(ByVal p As Single, ByVal gSDG As System.Drawing.Graphics) As Single
		With gSDG
			PixelsToTwipsY = p * (1440 / .DpiY)
			Call .Dispose()
		End With
	End Function
	Public Function TwipsToPixelsX(ByVal t As Single, ByVal gSDG As System.Drawing.Graphics) As Single
		With gSDG
			' Dividing by twips-per-pixel reverses the scaling: 150 twips at 96 DPI gives 10
			' pixels.
			TwipsToPixelsX = t / (1440 / .DpiX)
			Call .Dispose()
		End With
	End Function
	Public Function TwipsToPixelsY(ByVal t As Single, ByVal gSDG As System.Drawing.Graphics) As Single
		With gSDG
			TwipsToPixelsY = t / (1440 / .DpiY)
			Call .Dispose()
		End With
	End Function
End Class
