Partial Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkEnableColumn0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableColumn2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableColumn1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableColumn4 As System.Windows.Forms.CheckBox
    Friend WithEvents Column4 As System.Windows.Forms.Panel
    Friend WithEvents picBench401 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer407 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer408 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer406 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer412 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer405 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer409 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer404 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer403 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer410 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext401 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer402 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer401 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer411 As System.Windows.Forms.PictureBox
    Friend WithEvents chkEnableColumn3 As System.Windows.Forms.CheckBox
    Friend WithEvents Column3 As System.Windows.Forms.Panel
    Friend WithEvents picBench301 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer307 As System.Windows.Forms.PictureBox
End Class
