' The launcher's start: the application opens Window1 (StartupUri in Application.xaml).
Class Application

End Class
