Partial Class frmRotationSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents picTeamPlayer026 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer025 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer024 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer023 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer022 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer021 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer020 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer019 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer038 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeamPlayer037 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer112 As System.Windows.Forms.PictureBox
    Friend WithEvents picBench101 As System.Windows.Forms.PictureBox
    Friend WithEvents picNext101 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer111 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer101 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer102 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer110 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer103 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer104 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer109 As System.Windows.Forms.PictureBox
End Class
