''' <summary>
''' Applies each Name=Value argument, in order, to a new menu system through a wrapping property
''' descriptor, then prints every property's value. An argument whose property is read-only at that
''' moment is skipped with a "locked" line, so earlier arguments decide what later ones may change.
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim menuSystem As New LMHypMenuSystemWRP10.CLMMenuSystem()
        Dim properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(menuSystem)
        For Each arg As String In args
            ' Splitting into at most two parts keeps any further '=' inside the value.
            Dim parts() As String = arg.Split("="c, 2)
            Dim prop As New NETComClass.MenuSystemPropPropertyDescriptor(properties(parts(0)), menuSystem)
            If prop.IsReadOnly Then
                Console.WriteLine(prop.Name & " is locked")
            Else
                prop.SetValue(menuSystem, prop.Converter.ConvertFromString(parts(1)))
            End If
        Next
        For Each base As PropertyDescriptor In properties
            Dim prop As New NETComClass.MenuSystemPropPropertyDescriptor(base, menuSystem)
            Console.WriteLine(prop.Name & " = " & prop.GetValue(menuSystem).ToString() & If(prop.IsReadOnly, " (locked)", ""))
        Next
    End Sub
End Module
