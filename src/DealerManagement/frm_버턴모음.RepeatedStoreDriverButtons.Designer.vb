Namespace DealerManagement
Partial Class frm_버턴모음
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabPage3 As TabPage
    Friend WithEvents storeDeliveryAreaSelected As PictureBox
    Friend WithEvents storeDeliveryAreaDefault As PictureBox
    Friend WithEvents storeDeliveryAreaDown As PictureBox
    Friend WithEvents storeDeliveryAreaOver As PictureBox
    Friend WithEvents storeDistanceFeeSelected As PictureBox
    Friend WithEvents storeDistanceFeeDefault As PictureBox
    Friend WithEvents storeDistanceFeeDown As PictureBox
    Friend WithEvents storeDistanceFeeOver As PictureBox
    Friend WithEvents label15 As Label
    Friend WithEvents label14 As Label
    Friend WithEvents driverPenaltySelected As PictureBox
    Friend WithEvents driverPenaltyDefault As PictureBox
    Friend WithEvents driverPenaltyDown As PictureBox
    Friend WithEvents driverPenaltyOver As PictureBox
    Friend WithEvents driverChargeSelected As PictureBox
    Friend WithEvents driverChargeDefault As PictureBox
    Friend WithEvents driverChargeDown As PictureBox
    Friend WithEvents driverChargeOver As PictureBox
    Friend WithEvents storeArrivalTimeSelected As PictureBox
    Friend WithEvents storeArrivalTimeDefault As PictureBox
    Friend WithEvents storeArrivalTimeDown As PictureBox
    Friend WithEvents storeArrivalTimeOver As PictureBox
    Friend WithEvents label18 As Label
    Friend WithEvents label17 As Label
    Friend WithEvents label16 As Label
    Friend WithEvents menuGimeDefaultOn As PictureBox
    Friend WithEvents menuGimeDownOn As PictureBox
    Friend WithEvents menuGimeOverOn As PictureBox
    Friend WithEvents menuSangmeDefaultOn As PictureBox
    Friend WithEvents menuSangmeDownOn As PictureBox
    Friend WithEvents menuSangmeOverOn As PictureBox
    Friend WithEvents intakeCallAssignDownOn As PictureBox
    Friend WithEvents intakeCallWaitDownOn As PictureBox
    Friend WithEvents intakeCallAssignDefaultOn As PictureBox
    Friend WithEvents intakeCallWaitDefaultOn As PictureBox
    Friend WithEvents intakeCallAssignDownOff As PictureBox
    Friend WithEvents intakeCallWaitDownOff As PictureBox
End Class
End Namespace
