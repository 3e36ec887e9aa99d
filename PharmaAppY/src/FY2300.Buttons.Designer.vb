Partial Class FY2300
    Inherits System.Windows.Forms.Form

    Public WithEvents btnBack As System.Windows.Forms.Button
    Public WithEvents btnCalender As System.Windows.Forms.Button
    Public WithEvents btnPrint As System.Windows.Forms.Button
End Class
