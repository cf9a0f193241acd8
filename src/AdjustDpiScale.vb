' Walks a control tree and replaces the images of picture boxes and buttons with resized copies
' that fit each control's current size. The public entry point reads a DPI factor and passes the
' child collection to a recursive walker, which resizes picture boxes and buttons and descends
' into every other control. Each resize path picks a target box from the control's width, height
' and a percentage margin. ResizeImage then works out the output dimensions for the chosen
' ImageSizeStyle and draws the source into a new Bitmap with bicubic interpolation. Errors are
' swallowed or logged rather than raised.
Imports System.Drawing.Drawing2D

Public Module AdjustDpiScale
	Public Sub AdjustControlImagesDpiScale(ByVal container As Control)
		' Reading .Value runs the Lazy at once, so the container's Graphics is created here. For
		' example, a DpiX of 144 gives 1.5.
		Dim dpiScale As Single = GetDpiScale(container).Value
		AdjustControlImagesDpiScale(container.Controls, dpiScale)
	End Sub

	Private Sub AdjustControlImagesDpiScale(ByVal controls As Control.ControlCollection, ByVal dpiScale As Single)
		Try
			' PictureBox is tested before ButtonBase, and the children of a picture box or button
			' are never visited; only other controls recurse. The Try wraps the whole loop, so one
			' exception skips the remaining siblings.
			For Each child As Control In controls
				Dim _Button As ButtonBase = TryCast(child, ButtonBase)
				Dim _Picture As PictureBox = TryCast(child, PictureBox)

				If _Picture IsNot Nothing Then
					AdjustPictureBoxDpiScale(_Picture)
				ElseIf _Button IsNot Nothing Then
					AdjustButtonImageDpiScale(_Button)
				Else
					AdjustControlImagesDpiScale(child.Controls, dpiScale)
				End If
			Next
		Catch ex As Exception
			LogsForm_Add(ex.Message & bi("F2AB8D3A2403EC03262B11"))
		End Try
	End Sub

	Public Enum ImageSizeStyle
		AutoResize = 0
		AutoCropping = 1
		Stretch = 2
		Center = 3
	End Enum

	Public Sub AdjustLabelImageDpiScale(ByVal Lbl As Label)
		Dim margin As Integer
		Try
			Dim img As Image = Lbl.Image
			If img Is Nothing Then Return
			margin = 1
			' The initial margin of 1 is overwritten in every branch. For a wide label such as
			' 200x50, the margin is Round(200/100*20)=40, so the image is centred into a 160x50
			' box.
			If Lbl.Width > (Lbl.Height * 2) Then
				margin = CInt(Math.Round(Lbl.Width / 100 * 20))
				Lbl.Image = ResizeImage(img, New Size(Lbl.Width - margin, Lbl.Height), ImageSizeStyle.Center)
			ElseIf (Lbl.Width * 2) < Lbl.Height Then
				margin = CInt(Math.Round(Lbl.Height / 100 * 20))
				Lbl.Image = ResizeImage(img, New Size(Lbl.Width, Lbl.Height - margin), ImageSizeStyle.AutoResize)
			Else
				margin = CInt(Math.Round(Lbl.Width / 100 * 20))
				Lbl.Image = ResizeImage(img, New Size(Lbl.Width - margin, Lbl.Height - margin), ImageSizeStyle.AutoResize)
			End If

		Catch ex As Exception
		End Try
	End Sub

	Public Sub AdjustButtonImageDpiScale(ByVal button As ButtonBase)
		Dim margin As Integer
		Dim bgMargin As Integer
		Try
			Dim img As Image = button.Image
			' Exit Try leaves only this block, so a button without an Image still has its
			' BackgroundImage resized.
			If img Is Nothing Then Exit Try
			margin = 1
			If button.Width > (button.Height * 2) Then
				margin = CInt(Math.Round(button.Width / 100 * 20))
				button.Image = ResizeImage(img, New Size(button.Width - margin, button.Height), ImageSizeStyle.Center)
			ElseIf (button.Width * 2) < button.Height Then
				margin = CInt(Math.Round(button.Height / 100 * 20))
				button.Image = ResizeImage(img, New Size(button.Width, button.Height - margin), ImageSizeStyle.AutoResize)
			Else
				margin = CInt(Math.Round(button.Width / 100 * 20))
				button.Image = ResizeImage(img, New Size(button.Width - margin, button.Height - margin), ImageSizeStyle.AutoResize)
			End If
		Catch
		End Try

		' This block runs whatever happened to Image and applies the same shape rules to
		' BackgroundImage; Return here only ends the Sub.
		Try
			Dim beckImg As Image = button.BackgroundImage
			If beckImg Is Nothing Then Return
			bgMargin = 1
			If button.Width > button.Height * 2 Then
				bgMargin = CInt(Math.Round(button.Width / 100 * 20))
				button.BackgroundImage = ResizeImage(beckImg, New Size(button.Width - bgMargin, button.Height), ImageSizeStyle.Center)
			ElseIf button.Width * 2 < button.Height Then
				bgMargin = CInt(Math.Round(button.Height / 100 * 20))
				button.BackgroundImage = ResizeImage(beckImg, New Size(button.Width, button.Height - bgMargin), ImageSizeStyle.AutoResize)
			Else
				bgMargin = CInt(Math.Round(button.Width / 100 * 20))
				button.BackgroundImage = ResizeImage(beckImg, New Size(button.Width - bgMargin, button.Height - bgMargin), ImageSizeStyle.AutoResize)
			End If
		Catch
		End Try
	End Sub

	Public Sub AdjustPictureBoxDpiScale(ByVal picture As PictureBox)
		Dim margin As Integer
		Try
			Dim img As Image = picture.Image
			If img Is Nothing Then Return
			margin = 1
			' Only the width loses a margin, 10% here. A 120-wide box gives a 108 by Height
			' target, and AutoResize keeps the aspect ratio inside it.
			margin = CInt(Math.Round(picture.Width / 100 * 10))
			picture.Image = ResizeImage(img, New Size(picture.Width - margin, picture.Height), ImageSizeStyle.AutoResize)
		Catch
		End Try
	End Sub
	Public Sub AdjustPictureBoxDpiScale_BG(ByVal picture As PictureBox)
		'Background Image
		Dim margin As Integer
		Try
			Dim beckImg As Image = picture.BackgroundImage
			If beckImg Is Nothing Then Return
			margin = 1
			margin = CInt(Math.Round(picture.Width / 100 * 10))
			picture.BackgroundImage = ResizeImage(beckImg, New Size(picture.Width - margin, picture.Height), ImageSizeStyle.AutoResize)
		Catch
		End Try
	End Sub

	''' <summary>
	''' Each call builds a new Lazy, so nothing is cached between calls. The factor is DpiX relative
	''' to 96, the standard Windows DPI.
	''' </summary>
	Public Function GetDpiScale(ByVal control As Control) As Lazy(Of Single)
		Return New Lazy(Of Single)(Function()
									   Dim FM As Single
									   Using GrphcCls As Graphics = control.CreateGraphics()
										   FM = GrphcCls.DpiX / 96
									   End Using
									   Return FM

								   End Function)
	End Function

	''' <summary>Resize the image to the specified size and sizing mode.</summary>
	''' <param name="image">The image to resize.</param>
	''' <param name="size">The size to resize to.</param>
	''' <param name="PreserveAspectRatio">The sizing mode to use.</param>
	Public Function ResizeImage(ByVal image As Image, ByVal size As Size,
								Optional ByVal PreserveAspectRatio As ImageSizeStyle = ImageSizeStyle.AutoResize) As Image
		Try
			If IsNothing(image) Then Return Nothing
			Dim newWidth As Integer
			Dim newHeight As Integer
			Dim m_PreserveAspectRatio As ImageSizeStyle = PreserveAspectRatio
			' AutoResize takes the smaller scale so the whole image fits inside the box. Assigning
			' a Single to an Integer rounds it. For a 100x50 image into 160x50, widthScale is 1.6
			' and heightScale is 1.0, so the result stays 100x50.
			Select Case m_PreserveAspectRatio
				Case ImageSizeStyle.AutoResize
					Dim widthScale As Single = CSng(size.Width / image.Width)
					Dim x00 As Single = image.Width

					Dim heightScale As Single = CSng(size.Height / image.Height)
					Dim y00 As Single = image.Height

					If heightScale < widthScale Then
						Dim ratio As Single = heightScale
						Dim x0 As Single = x00 * ratio
						newWidth = x0
						Dim ratio11 As Single = heightScale
						Dim y0 As Single = y00 * ratio11
						newHeight = y0
					Else
						Dim ratio As Single = widthScale
						Dim x As Single = x00 * ratio
						newWidth = x
						Dim ratio11 As Single = widthScale
						Dim y As Single = y00 * ratio11
						newHeight = y
					End If
				' AutoCropping takes the larger scale, so the image covers the box and can be
				' bigger than it in one dimension.
				Case ImageSizeStyle.AutoCropping
					Dim imageWidth As Integer = image.Width
					Dim imageHeight As Integer = image.Height
					Dim widthScale As Single = size.Width / CSng(imageWidth)
					Dim heightScale As Single = size.Height / CSng(imageHeight)
					Dim ratio As Single = If(heightScale < widthScale, widthScale, heightScale)
					newWidth = CInt(Math.Round(imageWidth * ratio))
					newHeight = CInt(Math.Round(imageHeight * ratio))
				' Stretch ignores the aspect ratio and uses the requested size directly.
				Case ImageSizeStyle.Stretch
					newWidth = size.Width
					newHeight = size.Height
				' Center shrinks the box by 1.5 before fitting. For a 100x50 image into 160x50,
				' widthScale is 106.67/100, about 1.067, and heightScale is 33.33/50, about 0.667.
				' The smaller one gives 67x33.
				Case ImageSizeStyle.Center
					Dim imageWidth As Integer = image.Width
					Dim imageHeight As Integer = image.Height
					Dim widthScale As Single = CSng(size.Width / 1.5) / imageWidth
					Dim heightScale As Single = CSng(size.Height / 1.5) / imageHeight
					Dim ratio As Single = If(heightScale < widthScale, heightScale, widthScale)
					newWidth = CInt(Math.Round(imageWidth * ratio))
					newHeight = CInt(Math.Round(imageHeight * ratio))
			End Select
			' A zero or negative dimension makes the Bitmap constructor throw. The Catch then logs
			' it and returns Nothing, and the callers assign that to the control's image.
			Dim newImage As Bitmap = New Bitmap(newWidth, newHeight)
			Using g As Graphics = Graphics.FromImage(newImage)
				g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
				g.DrawImage(image, 0, 0, newWidth - 1, newHeight - 1)
			End Using
			Return newImage
		Catch ex As Exception
			' The log entry adds the requested width, height and mode to the exception message.
			LogsForm_Add(ex.Message & bg("4B2BA5A93F4CA362260D2F1C3AEC") & size.Width.ToString() & bi("5C3E17FB1F500348291A3B3C") & size.Height.ToString() & bj("414DC887315D05305D53240E7355") & PreserveAspectRatio.ToString() & bh("7E3DC17E1C281F4015540A3D610A6325517118520ACE"))
			Return Nothing
		End Try
	End Function

End Module
