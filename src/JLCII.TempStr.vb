' Fills tempstr entries 0 through 6 with space characters, overwriting their earlier contents.
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class JLCII
    Inherits System.Windows.Forms.Form

    Private Sub cleartempstr()
        For k = 0 To 6
            tempstr(k) = " "c
        Next
    End Sub

End Class
