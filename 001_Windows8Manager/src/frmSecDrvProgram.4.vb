' Gives focus to whichever of three CheckBoxComboBox controls is clicked; also declares the
' private EnumSecList categories.
Imports PresentationControls

Partial Public Class frmSecDrvProgram

    Private Enum EnumSecList
        All
        Programs
        FileTypes
        System
    End Enum

    Private Sub CheckBoxComboBox_Click(sender As Object, e As EventArgs) Handles CheckBoxComboBox1.Click, CheckBoxComboBox2.Click, CheckBoxComboBox3.Click
        Try
            ' Any exception from the cast or focus call is swallowed, so a click never raises an
            ' error.
            CType(sender, CheckBoxComboBox).Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
