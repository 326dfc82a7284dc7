Partial Public Class Principal

    Private TargetDT As DateTime
    ''' <summary>
    ''' The string is converted to Double at run time, giving thirty minutes.
    ''' </summary>
    Private CountDownFrom As TimeSpan = TimeSpan.FromMinutes("30")
    Private fim_upload = 0

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
