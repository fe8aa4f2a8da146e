Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Exemplo_TEC55

''' <summary>
''' Reads the keyboard stand-in's log, opens Formtec55 as the program's start does and finds
''' its controls.
''' </summary>
Module Keyboard

    ReadOnly LogFile As String = Path.Combine(Path.GetTempPath(), "tec55-vb-tests.log")

    Sub Clear()
        Environment.SetEnvironmentVariable("TEC55_LOG", LogFile)
        File.WriteAllText(LogFile, "")
    End Sub

    Function Lines() As String()
        Return File.ReadAllLines(LogFile)
    End Function

    ''' <summary>Finds a control by its designer name and brings its tab to the front.</summary>
    Function Find(Of T As Control)(form As Form, name As String) As T
        Dim found = CType(form.Controls.Find(name, True)(0), T)
        Dim parent As Control = found
        While parent IsNot Nothing
            If TypeOf parent Is TabPage Then CType(parent.Parent, TabControl).SelectedTab = CType(parent, TabPage)
            parent = parent.Parent
        End While
        Return found
    End Function

    ''' <summary>
    ''' Creates the main form through the My application's OnCreateMainForm, as the start does,
    ''' and shows it.
    ''' </summary>
    Function Started() As Formtec55
        Dim start = GetType(Formtec55).Assembly.GetType("Exemplo_TEC55.My.MyApplication")
        Dim application = Activator.CreateInstance(start, True)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        start.GetMethod("OnCreateMainForm", flags).Invoke(application, Nothing)
        Dim form = CType(start.GetProperty("MainForm", flags).GetValue(application), Formtec55)
        form.Show()
        Return form
    End Function

End Module
