' Code-behind for the main window, whose constructor only builds the XAML-defined content.
Imports System.Windows
Imports C1.WPF.Docking
Imports C1.WPF.Ribbon

Partial Public Class MainWindow


    Public Sub New()
        InitializeComponent()
    End Sub

End Class
