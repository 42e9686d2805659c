Partial Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents picTeamPlayer04 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer03 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer02 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer01 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer018 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer017 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer016 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer015 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer014 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer013 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer012 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer011 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer036 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer035 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer034 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer033 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer032 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer031 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer030 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer029 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer028 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer027 As System.Windows.Forms.PictureBox
End Class
