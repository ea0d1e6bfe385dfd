' Displays the convert button's hover hint by calling the tooltip directly whenever the mouse
' enters Button2.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

#Region " Convert button hint "

    Private Sub Button2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseEnter
        ' Show displays the hint right away beside Button2, on every mouse entry.
        ToolTip1.Show("Convert Your Information to Safe Code", Button2)
    End Sub

#End Region

End Class
