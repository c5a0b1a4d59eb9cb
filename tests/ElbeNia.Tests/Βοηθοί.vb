Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that the program opens, clicks its controls, and sets up the files
''' in the program's folder.
''' </summary>
Module Βοηθοί

    Public ReadOnly Φάκελος As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' Runs act while every modal dialog that opens is read and closed (MessageBox and xf_dialog
    ''' as OK, InputBox as Cancel); returns what each dialog said.
    ''' </summary>
    Function ΜεΑπαντήσεις(act As Action) As List(Of String)
        Dim said As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                        said.Add(Κείμενα(f))
                        f.Close()
                    Next
                End Sub
            timer.Start()
            act()
        End Using
        Return said
    End Function

    ''' <summary>The dialog's title, its controls' texts and memos, and its own string fields.</summary>
    Private Function Κείμενα(f As Control) As String
        Dim parts As New List(Of String) From {f.Text}
        For Each c As Control In f.Controls
            parts.Add(Κείμενα(c))
        Next
        If TypeOf f Is DevExpress.XtraEditors.BaseEdit Then parts.Add(CStr(CType(f, DevExpress.XtraEditors.BaseEdit).EditValue))
        For Each field In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Where(Function(x) x.FieldType Is GetType(String))
            parts.Add(CStr(field.GetValue(f)))
        Next
        Return String.Join(vbLf, parts)
    End Function

    ''' <summary>Clicks a button as the user's click does, whether or not its form is on screen.</summary>
    Sub Κλικ(button As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(button, {EventArgs.Empty})
    End Sub

    ''' <summary>Opens a menu item of the main window and returns the screen it put in the container.</summary>
    Function Άνοιξε(κείμενο As String) As Control
        Dim main = Global.ElbeNia.My.MyProject.Forms.xf_main
        Κλικ(main.AccordionControl1.Controls.Cast(Of Control)().Single(Function(b) b.Text = κείμενο))
        Return main.FluentDesignFormContainer1.Controls.Cast(Of Control)().Single()
    End Function

    ''' <summary>Writes a params file as the program reads it.</summary>
    Sub Γράψε(Of T)(αρχείο As String, τιμή As T)
        Using file As New StreamWriter(Path.Combine(Φάκελος, "params", αρχείο))
            Call New Xml.Serialization.XmlSerializer(GetType(T)).Serialize(file, τιμή)
        End Using
    End Sub

    ''' <summary>Calls a method of the program, private ones too, as its own code does.</summary>
    Function Κάλεσε(target As Object, method As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

End Module
