' Shows one xMessageBox from the command line and prints the button that closed it.
' Usage: xMessageBoxExample BUTTONS ICON PROMPT TITLE, for example: OKCancel Question "..." "..."
Module Example
    Sub Main(ByVal args As String())
        Dim buttons As xMessageBox.Buttons = [Enum].Parse(GetType(xMessageBox.Buttons), args(0))
        Dim icon As xMessageBox.Icons = [Enum].Parse(GetType(xMessageBox.Icons), args(1))
        Console.WriteLine(xMessageBox.Show(args(2), buttons, icon, args(3)).ToString())
    End Sub
End Module
