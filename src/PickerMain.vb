''' <summary>
''' Borderless window with no taskbar button or icon that PickColor_Click shows as the picking
''' overlay; layout lives in InitializeComponent.
''' </summary>
Public Class PickerMain

End Class
