' Captures a control into a Bitmap through the Win32 PrintWindow call, can rescale it with
' ReCreateBmp, and computes sizes that keep an image's aspect ratio. CaptureControl disposes the
' intermediate bitmap after scaling, so callers receive a single bitmap that they must dispose.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.IO
Public Module ImageModule
    ''' <summary>
    ''' アクティベートされていないコントロールも画像化出来るよう自前で実装
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("User32.dll")> _
    Private Function PrintWindow(ByVal hwnd As IntPtr, ByVal hDC As IntPtr, ByVal nFlags As Integer) As Boolean
    End Function
    Public Function CaptureControl(ctrl As Windows.Forms.Control,
                                   Optional nScale As Decimal = 1) As Bitmap
        ' The bitmap matches the control's current size; PrintWindow draws into it through the
        ' device context taken from its Graphics.
        Dim Bmp As Bitmap = New Bitmap(ctrl.Width, ctrl.Height)
        Dim g As Graphics = Graphics.FromImage(Bmp)
        Dim hdc As IntPtr = g.GetHdc()
        Try
            ' PrintWindow renders the control's window into the bitmap's device context, even when
            ' the control is not active.
            PrintWindow(ctrl.Handle, hdc, 0)
        Finally
            ' The DC has to be released before the Graphics is disposed or the bitmap is used,
            ' also when PrintWindow throws (a held DC makes the Graphics finalizer fail).
            g.ReleaseHdc(hdc)
            g.Dispose()
        End Try

        '-- 返すサイズが指定されている場合はそれに従う
        If nScale <> 1 Then
            ' The Decimal products are converted to Integer: a 200x100 control at scale 0.5
            ' becomes 100x50.
            Dim objSize = New Size(Bmp.Width * nScale, Bmp.Height * nScale)
            Dim bmpOrg As Bitmap = Bmp
            Bmp = ReCreateBmp(bmpOrg, objSize)
            ' Once redrawn, the unscaled capture is no longer needed, so only the scaled bitmap is
            ' returned.
            bmpOrg.Dispose()
        End If

        Return Bmp
    End Function
    ''' <summary>
    ''' Bitmapを再生成する
    ''' </summary>
    Public Function ReCreateBmp(bmp As Bitmap, objSize As Size) As Bitmap
        Dim bmpOut As Bitmap = New Bitmap(objSize.Width, objSize.Height)
        Using g As Graphics = Graphics.FromImage(bmpOut)
            'サイズを縮小する
            g.InterpolationMode = InterpolationMode.Low
            ' Stretches the whole source onto the new size; the source bitmap stays owned by the
            ' caller.
            g.DrawImage(bmp, 0, 0, objSize.Width, objSize.Height)
            Dim ms As MemoryStream = New MemoryStream()
            bmpOut.Save(ms, ImageFormat.Bmp)

            Return bmpOut
        End Using
    End Function
    ''' <summary>
    ''' 縦横比を保持したサイズを計算する
    ''' </summary>
    Public Function CalcSizeWithKeepRatio(nMaxDistance As Integer,
                                          img As Drawing.Image) As Size

        Dim nRetW As Integer
        Dim nRetH As Integer

        ' The longer side is set to nMaxDistance, and a square image takes the Else branch.
        ' 800x600 with 400 gives 400x300; the division yields a Double that is rounded into the
        ' Integer.
        If img.Width > img.Height Then
            nRetW = nMaxDistance
            nRetH = nMaxDistance / img.Width * img.Height
        Else
            nRetH = nMaxDistance
            nRetW = nMaxDistance / img.Height * img.Width
        End If

        CalcSizeWithKeepRatio = New Size(nRetW, nRetH)

    End Function
End Module
