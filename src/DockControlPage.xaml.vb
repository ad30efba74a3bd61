' Captures the DockControl layout into a field when the save button is clicked and reapplies it
' when the load button is clicked, showing success or any exception message in a message box.
Imports System.Windows
Imports System.Windows.Controls
Imports C1.WPF.Docking

Partial Public Class DockControlPage
    Inherits System.Windows.Controls.UserControl
    Private LayoutSettings As C1DockSettings
    Public Sub New()
        InitializeComponent()

    End Sub

    Private Sub btnSaveLayout_Click(sender As Object, e As RoutedEventArgs) Handles btnSaveLayout.Click
        Try
            LayoutSettings = DockControl.Save(True)
            MsgBox("Layout Saved")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnLoadLayout_Click(sender As Object, e As RoutedEventArgs) Handles btnLoadLayout.Click
        Try
            ' Before any save, LayoutSettings is Nothing, so this line throws and the catch shows
            ' the exception's message.
            DockControl.Load(LayoutSettings.Root, True)
            MsgBox("Layout Loaded")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
