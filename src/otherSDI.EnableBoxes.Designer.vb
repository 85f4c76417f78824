Partial Class otherSDI
    Inherits System.Windows.Forms.Form

    Public WithEvents r_1_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_2_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_4_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_3_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_8_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_7_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_6_enable_box As System.Windows.Forms.CheckBox
    Public WithEvents r_5_enable_box As System.Windows.Forms.CheckBox
End Class
