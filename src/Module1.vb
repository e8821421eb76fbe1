' Shared flags and settings live here, together with WinForms helpers for a PictureBox, for moving
' controls and for shaking them. RitagliaBackgroundImage draws the background image at client size
' and turns its opaque pixels into the control's Region. Movimento2, Movimento1, Rimbalzo and
' Shake each drive the control from a WinForms Timer whose Tick runs on the UI thread, and each
' completes a TaskCompletionSource after its last frame, so callers can Await the motion.
' LayoutManager keeps a form's last window bounds in shared fields, and PanelNoFlick is a
' double-buffered Panel.
Imports System
Imports System.Windows.Forms
Imports System.Threading.Tasks
Imports System.Drawing

Module Module1

    Public provesuperate As Integer = 0

    Public aiutolettura As Boolean = False

    Public provasuperatatopologia As Boolean = False
    Public provasuperataquantificatori As Boolean = False
    Public provasuperataclassificazione As Boolean = False
    Public provasuperatacorrispondenza As Boolean = False

    Public tempPath As String
    Public suoni As Boolean = True

    ''' <summary>
    ''' Only pixels with alpha strictly above minAlpha are kept, so with the default 128 a pixel of
    ''' alpha 128 falls outside the region and one of 129 falls inside. A background that is not a
    ''' Bitmap leaves the control unchanged.
    ''' </summary>
    Public Sub RitagliaBackgroundImage(pic As PictureBox, Optional minAlpha As Integer = 128)
        Dim original = TryCast(pic.BackgroundImage, Bitmap)
        If original Is Nothing Then Exit Sub

        ' The old region is disposed and cleared before the new one is built, and DoEvents lets
        ' pending messages run in between.
        If pic.Region IsNot Nothing Then
            pic.Region.Dispose()
            pic.Region = Nothing
            System.Windows.Forms.Application.DoEvents()
        End If

        ' A Bitmap cannot have a zero dimension, so a collapsed control still gets a 1x1 canvas.
        Dim w = Math.Max(1, pic.ClientSize.Width)
        Dim h = Math.Max(1, pic.ClientSize.Height)

        Dim scaled As New Bitmap(w, h, Imaging.PixelFormat.Format32bppArgb)
        Using g = Graphics.FromImage(scaled)
            g.Clear(Color.Transparent)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            Dim rect As Rectangle = Rectangle.Empty
            ' Each layout places the image as the control would. With Center, a 200-wide client
            ' and a 120-wide image give x = 40. With Zoom, a 200x100 client and a 100x100 image
            ' give ratio 1 and a 100x100 rect at x = 50. Other layouts, Tile included, draw the
            ' image once at its own size at the origin.
            Select Case pic.BackgroundImageLayout
                Case ImageLayout.Stretch
                    rect = New Rectangle(0, 0, w, h)
                Case ImageLayout.Center
                    Dim x = (w - original.Width) \ 2
                    Dim y = (h - original.Height) \ 2
                    rect = New Rectangle(x, y, original.Width, original.Height)
                Case ImageLayout.Zoom
                    Dim ratio As Single = CSng(Math.Min(w / original.Width, h / original.Height))
                    Dim zw = CInt(original.Width * ratio)
                    Dim zh = CInt(original.Height * ratio)
                    Dim x = (w - zw) \ 2
                    Dim y = (h - zh) \ 2
                    rect = New Rectangle(x, y, zw, zh)
                Case Else
                    rect = New Rectangle(0, 0, original.Width, original.Height)
            End Select

            g.DrawImage(original, rect, New Rectangle(0, 0, original.Width, original.Height), GraphicsUnit.Pixel)
        End Using

        Dim bounds As New Rectangle(0, 0, scaled.Width, scaled.Height)
        ' In Format32bppArgb each pixel takes 4 bytes with alpha at byte 3, which is why the
        ' offset below is x*4 + 3.
        Dim bmpData = scaled.LockBits(bounds, Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)

        Dim stride As Integer = bmpData.Stride
        Dim scan0 As IntPtr = bmpData.Scan0

        Dim regionPath As New System.Drawing.Drawing2D.GraphicsPath()

        For y = 0 To scaled.Height - 1
            Dim rowOffset As Integer
            ' With a negative stride the row offset is taken from the opposite end, using the
            ' stride's magnitude.
            If stride > 0 Then
                rowOffset = y * stride
            Else
                rowOffset = ((scaled.Height - 1 - y) * (-stride))
            End If

            ' A value of -1 means no run of kept pixels is open on this row.
            Dim runStart As Integer = -1 ' inizio run buono in x

            For x = 0 To scaled.Width - 1
                Dim idx = rowOffset + (x * 4)
                Dim alpha As Byte = System.Runtime.InteropServices.Marshal.ReadByte(scan0, idx + 3)

                ' Alphas 0, 200, 255, 10 at x = 0..3 with minAlpha 128 open a run at x = 1 and
                ' close it at x = 3, which adds the rectangle (1, y, 2, 1).
                If alpha > minAlpha Then
                    If runStart = -1 Then runStart = x
                Else
                    If runStart <> -1 Then
                        Dim len = x - runStart
                        If len > 0 Then
                            Dim r As New Rectangle(runStart, y, len, 1)
                            If r.X >= 0 AndAlso r.Y >= 0 AndAlso r.Right <= scaled.Width AndAlso r.Bottom <= scaled.Height Then
                                regionPath.AddRectangle(r)
                            End If
                        End If
                        runStart = -1
                    End If
                End If
            Next

            ' A run still open at the end of the row reaches the right edge and is closed here.
            If runStart <> -1 Then
                Dim len = scaled.Width - runStart
                If len > 0 Then
                    Dim r As New Rectangle(runStart, y, len, 1)
                    If r.Right > scaled.Width Then
                        r.Width = scaled.Width - r.X
                    End If
                    If r.Width > 0 Then regionPath.AddRectangle(r)
                End If
            End If
        Next

        ' The bits are unlocked before the bitmap is disposed at the end.
        scaled.UnlockBits(bmpData)

        ' The region is the union of all the one-pixel-high run rectangles.
        Dim newRegion As New Region(regionPath)
        regionPath.Dispose()
        pic.Region = newRegion

        ' Refresh repaints at once, so the new clip is visible without waiting for the next paint.
        pic.Invalidate()
        pic.Refresh()

        scaled.Dispose()
    End Sub

    ''' <summary>
    ''' Start and target are fixed, and a back-ease-out with s = 1 runs over 20 ticks of 20 ms.
    ''' Frame 1 covers about 19% of the distance, frame 10 reaches the target exactly, and near
    ''' frame 13 the control passes it by about 3.7% before settling back.
    ''' </summary>
    Public Async Function Movimento2(ctrl As Control, target As Point) As Task(Of Boolean)
        Dim tcs As New TaskCompletionSource(Of Boolean)()
        Const fps As Integer = 20 ' ms
        Dim totalFrames As Integer = 20
        Dim currentFrame As Integer = 0

        Dim startX As Integer = ctrl.Left
        Dim startY As Integer = ctrl.Top

        Dim timer As New Timer() With {
            .Interval = fps
        }

        AddHandler timer.Tick, Sub()
                                   currentFrame += 1
                                   Dim t As Double = currentFrame / totalFrames ' 0..1
                                   Dim s As Double = 1.0

                                   ' Easing out con ritorno
                                   t -= 1
                                   Dim eased As Double = t * t * ((s + 1) * t + s) + 1

                                   Dim curX As Integer = CInt(startX + (target.X - startX) * eased)
                                   Dim curY As Integer = CInt(startY + (target.Y - startY) * eased)
                                   ctrl.Location = New Point(curX, curY)

                                   ' The last frame places the control exactly on the target, so
                                   ' rounding from CInt leaves no error.
                                   If currentFrame >= totalFrames Then
                                       ctrl.Location = New Point(target.X, target.Y)
                                       timer.Stop()
                                       timer.Dispose()
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub

        timer.Start()

        Await tcs.Task
        Return True
    End Function


    ''' <summary>
    ''' Unlike the other moves, the start is read again on every tick, so each frame covers fraction
    ''' t of the distance that remains. From 0 toward 100, frame 1 reaches 5 and frame 2 reaches
    ''' CInt(14.5) = 14.
    ''' </summary>
    Public Async Function Movimento1(ctrl As Control, target As Point) As Task(Of Boolean)
        Dim tcs As New TaskCompletionSource(Of Boolean)()
        Const fps As Integer = 20 ' ms
        Dim totalFrames As Integer = 20
        Dim currentFrame As Integer = 0

        Dim timer As New Timer() With {
            .Interval = fps
        }

        AddHandler timer.Tick, Sub()
                                   currentFrame += 1
                                   Dim t As Double = currentFrame / totalFrames ' 0..1

                                   Dim startX As Integer = ctrl.Left
                                   Dim startY As Integer = ctrl.Top
                                   Dim curX As Integer = CInt(startX + (target.X - startX) * t)
                                   Dim curY As Integer = CInt(startY + (target.Y - startY) * t)
                                   ctrl.Location = New Point(curX, curY)

                                   ' The test is strictly greater, so the move lasts 21 ticks.
                                   ' Tick 20 already lands on the target, and tick 21 computes t =
                                   ' 1.05 and then snaps back to the target.
                                   If currentFrame > totalFrames Then
                                       ctrl.Location = New Point(target.X, target.Y)
                                       timer.Stop()
                                       timer.Dispose()
                                       timer = Nothing
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub

        timer.Start()

        Await tcs.Task
        Return True
    End Function

    ''' <summary>
    ''' The same curve as Movimento2, but with s = 1.70158, the usual back-easing constant. It
    ''' passes the target by about 10% before ending exactly on it at frame 20.
    ''' </summary>
    Public Async Function Rimbalzo(ctrl As Control, target As Point) As Task(Of Boolean)
        Dim tcs As New TaskCompletionSource(Of Boolean)()
        Const fps As Integer = 20 ' ms
        Dim totalFrames As Integer = 20
        Dim currentFrame As Integer = 0

        Dim startX As Integer = ctrl.Left
        Dim startY As Integer = ctrl.Top

        Dim timer As New Timer() With {
            .Interval = fps
        }

        AddHandler timer.Tick, Sub()
                                   currentFrame += 1
                                   Dim t As Double = currentFrame / totalFrames ' 0..1
                                   Dim s As Double = 1.70158

                                   ' Easing out con rimbalzo
                                   t -= 1
                                   Dim eased As Double = t * t * ((s + 1) * t + s) + 1

                                   Dim curX As Integer = CInt(startX + (target.X - startX) * eased)
                                   Dim curY As Integer = CInt(startY + (target.Y - startY) * eased)
                                   ctrl.Location = New Point(curX, curY)

                                   If currentFrame >= totalFrames Then
                                       ctrl.Location = target
                                       timer.Stop()
                                       timer.Dispose()
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub

        timer.Start()

        Await tcs.Task
        Return True
    End Function

    ''' <summary>
    ''' Eight ticks of 60 ms move the control 5 px to one side on odd ticks and 5 px to the other on
    ''' even ticks, along Y when UpDown is set and along X otherwise. The position captured at the
    ''' start is restored on the eighth tick, even if the control was moved meanwhile.
    ''' </summary>
    Public Async Function Shake(ctrl As Control, Optional UpDown As Boolean = False) As Task(Of Boolean)
        Dim tcs As New TaskCompletionSource(Of Boolean)()
        Dim shakeCount As Integer = 0
        Dim maxShakes As Integer = 8
        Const shakeDistance As Integer = 5
        Const duration As Integer = 60
        Dim originalPos As Point = ctrl.Location
        Dim timer As New Timer() With {.Interval = duration}

        AddHandler timer.Tick, Sub()
                                   shakeCount += 1
                                   Dim offset As Integer = If(shakeCount Mod 2 = 0, shakeDistance, -shakeDistance)
                                   If UpDown Then
                                       ctrl.Location = New Point(originalPos.X, originalPos.Y + offset)
                                   Else
                                       ctrl.Location = New Point(originalPos.X + offset, originalPos.Y)
                                   End If

                                   If shakeCount >= maxShakes Then
                                       ctrl.Location = originalPos
                                       timer.Stop()
                                       timer.Dispose()
                                       tcs.TrySetResult(True)
                                   End If
                               End Sub

        timer.Start()
        Await tcs.Task
        Return True
    End Function

End Module


''' <summary>
''' Salva always records the window state, but stores size and location only while the form is
''' Normal, so a maximized or minimized window never overwrites the restore bounds. HasLocation
''' tells whether LastLocation holds a saved value or is still the Point.Empty default.
''' </summary>
Public Class LayoutManager
    Public Shared LastSize As Size = New Size(1000, 710)
    Public Shared LastLocation As Point = Point.Empty
    Public Shared LastState As FormWindowState = FormWindowState.Normal
    Public Shared HasLocation As Boolean = False

    Public Shared Sub Salva(f As Form)
        LastState = f.WindowState
        If f.WindowState = FormWindowState.Normal Then
            LastSize = f.Size
            LastLocation = f.Location
            HasLocation = True
        End If
    End Sub

End Class


''' <summary>
''' AllPaintingInWmPaint and UserPaint route all drawing through WM_PAINT into an off-screen buffer,
''' and UpdateStyles applies the changed styles to the existing control.
''' </summary>
Public Class PanelNoFlick
    Inherits System.Windows.Forms.Panel
    Public Sub New()
        DoubleBuffered = True
        SetStyle(ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.UserPaint Or
                 ControlStyles.OptimizedDoubleBuffer, True)
        UpdateStyles()
    End Sub
End Class
