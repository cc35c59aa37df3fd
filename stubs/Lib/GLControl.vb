' Stand-in for OpenTK.GLControl (the OpenTK.GLControl package is not to be had here): a WinForms
' control that hosts an OpenTK 2.0 GraphicsContext, for the two views of the 3D shape form
' (frm3D形状入力). It has the members the form uses: MakeCurrent, SwapBuffers, AspectRatio,
' VSync, Context and the standard Control events (Load, Paint, Resize, mouse).
Namespace Global.OpenTK
    Public Class GLControl
        Inherits System.Windows.Forms.UserControl

        Private ctx As Graphics.GraphicsContext
        Private wi As Platform.IWindowInfo
        Private vs As Boolean = True

        Public Sub New()
            SetStyle(System.Windows.Forms.ControlStyles.Opaque Or System.Windows.Forms.ControlStyles.UserPaint Or System.Windows.Forms.ControlStyles.AllPaintingInWmPaint, True)
            DoubleBuffered = False
        End Sub

        Public ReadOnly Property Context As Graphics.IGraphicsContext
            Get
                Return ctx
            End Get
        End Property

        Public ReadOnly Property AspectRatio As Single
            Get
                Return CSng(ClientSize.Width) / Math.Max(ClientSize.Height, 1)
            End Get
        End Property

        Public Property VSync As Boolean
            Get
                Return vs
            End Get
            Set(value As Boolean)
                vs = value
                If ctx IsNot Nothing Then MakeCurrent() : ctx.SwapInterval = If(value, 1, 0)
            End Set
        End Property

        ' The context is made with the window: under Mono's X11 driver from the display and
        ' window handles that the driver keeps, on Windows from the window handle.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            Dim x11 As Type = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms")
            If x11 IsNot Nothing AndAlso Environment.OSVersion.Platform = PlatformID.Unix Then
                Dim f = Function(n As String) x11.GetField(n, Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(Nothing)
                wi = Platform.Utilities.CreateX11WindowInfo(CType(f("DisplayHandle"), IntPtr), CInt(f("ScreenNo")), Handle, CType(f("RootWindow"), IntPtr), IntPtr.Zero)
            Else
                wi = Platform.Utilities.CreateWindowsWindowInfo(Handle)
            End If
            ctx = New Graphics.GraphicsContext(Graphics.GraphicsMode.Default, wi)
            ctx.MakeCurrent(wi)
            ctx.LoadAll()
            ctx.SwapInterval = If(vs, 1, 0)
            MyBase.OnHandleCreated(e)
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            If ctx IsNot Nothing Then ctx.Dispose() : ctx = Nothing
            If wi IsNot Nothing Then wi.Dispose() : wi = Nothing
            MyBase.OnHandleDestroyed(e)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            If ctx IsNot Nothing Then ctx.Update(wi)
            MyBase.OnResize(e)
        End Sub

        ' Resize comes before the window exists when the designer sets the size, so the window
        ' (and with it the context) is made on the first call.
        Public Sub MakeCurrent()
            If Not IsHandleCreated Then CreateHandle()
            ctx.MakeCurrent(wi)
        End Sub

        Public Sub SwapBuffers()
            ctx.SwapBuffers()
        End Sub
    End Class
End Namespace
