' 在窗体中显示 UserControl1 的示例程序。
Module Program
    Sub Main()
        Dim form As New System.Windows.Forms.Form With {.Text = "MetroMusicPlayer"}
        form.Controls.Add(New MetroMusicPlayer.UserControl1())
        ' Blocks in the message loop until the window holding UserControl1 closes.
        System.Windows.Forms.Application.Run(form)
    End Sub
End Module
