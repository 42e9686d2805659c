Partial Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents picPlayer105 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer106 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer108 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer107 As System.Windows.Forms.PictureBox
    Friend WithEvents Column0 As System.Windows.Forms.Panel
    Friend WithEvents Column1 As System.Windows.Forms.Panel
    Friend WithEvents Column2 As System.Windows.Forms.Panel
    Friend WithEvents picBench201 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer207 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer208 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer206 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer212 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer205 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer209 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer204 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer203 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer210 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext201 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer202 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer201 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer211 As System.Windows.Forms.PictureBox
    Friend WithEvents Column99 As System.Windows.Forms.Panel
    Friend WithEvents picTeamPlayer039 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer040 As System.Windows.Forms.PictureBox

End Class
