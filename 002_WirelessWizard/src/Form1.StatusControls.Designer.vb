Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents updLbl As System.Windows.Forms.Label
    Public WithEvents yellowicon As System.Windows.Forms.PictureBox
    Public WithEvents greenicon As System.Windows.Forms.PictureBox
    Public WithEvents redicon As System.Windows.Forms.PictureBox
    Public WithEvents nstatus As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
End Class
