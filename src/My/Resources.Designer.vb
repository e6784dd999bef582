Option Strict On
Option Explicit On

Namespace My.Resources

    '从 Resources.resx 读取的图片。
    Friend Module Resources

        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("MetroMusicPlayer.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property play As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("play"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property pause As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("pause"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property ff As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("ff"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property rew As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("rew"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property minus As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("minus"), Global.System.Drawing.Bitmap)
    End Module
End Namespace
