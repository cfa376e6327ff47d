''' <summary>
''' Borderless help window with no taskbar button or icon; layout lives in InitializeComponent.
''' </summary>
Public Class PickerMain

End Class
