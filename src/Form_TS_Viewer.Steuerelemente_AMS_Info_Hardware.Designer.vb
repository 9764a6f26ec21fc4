Partial Class Form_TS_Viewer
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer7_Tastaturabfrage As System.Windows.Forms.Timer
    Friend WithEvents Label_no_con_ams As Label
    Friend WithEvents PictureBox_AMS As PictureBox
    Friend WithEvents pb_tm As PictureBox
    Friend WithEvents PictureBox_Info As PictureBox
    Friend WithEvents pb_CPU1_gpu1 As PictureBox
    Friend WithEvents pb_CPU1_gpu2 As PictureBox
    Friend WithEvents pb_CPU1_gpu3 As PictureBox
    Friend WithEvents lb_CPU_L_gpu1 As Label
    Friend WithEvents lb_CPU_L_gpu2 As Label
    Friend WithEvents lb_CPU_L_gpu3 As Label
    Friend WithEvents pb_CPU1_gpu4 As PictureBox
    Friend WithEvents pb_CPU1_gpu5 As PictureBox
    Friend WithEvents pb_CPU1_gpu6 As PictureBox
    Friend WithEvents lb_CPU_L_gpu4 As Label
    Friend WithEvents lb_CPU_L_gpu5 As Label
    Friend WithEvents lb_CPU_L_gpu6 As Label
    Friend WithEvents PictureBox_Hardware As PictureBox
    Friend WithEvents ListBox_hardware As ListBox
    Friend WithEvents NeuAnzeigenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PCCPU9 As PerformanceCounter
    Friend WithEvents PCCPU10 As PerformanceCounter
    Friend WithEvents PCCPU11 As PerformanceCounter
    Friend WithEvents PCCPU12 As PerformanceCounter
    Friend WithEvents PCCPU13 As PerformanceCounter
    Friend WithEvents PCCPU14 As PerformanceCounter
    Friend WithEvents PCCPU15 As PerformanceCounter
    Friend WithEvents PCCPU16 As PerformanceCounter
    Friend WithEvents GTrackBar_6 As gTrackBar.gTrackBar
    Friend WithEvents GTrackBar_7 As gTrackBar.gTrackBar
    Friend WithEvents pb_Equalizer_Clear As PictureBox
End Class
