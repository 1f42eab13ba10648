Namespace Global.LMWebCreatorKernelRes10
    Public Class ClassBasePropertiesObject
    End Class

    ''' <summary>
    ''' Wraps another property descriptor and forwards each overridden member to it; members not
    ''' overridden here, such as Name and the attributes, come from the copy that MyBase.New takes
    ''' of the wrapped descriptor.
    ''' </summary>
    Public Class GlobalizedPropertyDescriptor
        Inherits PropertyDescriptor

        ''' <summary>
        ''' Protected, so derived classes can reach the wrapped descriptor directly.
        ''' </summary>
        Protected basePropertyDescriptor As PropertyDescriptor

        ''' <summary>
        ''' ByRef changes nothing here because the parameter is never reassigned; the same
        ''' descriptor is both copied by the base constructor and kept for forwarding.
        ''' </summary>
        Public Sub New(ByRef basePropertyDescriptor As PropertyDescriptor)
            MyBase.New(basePropertyDescriptor)
            Me.basePropertyDescriptor = basePropertyDescriptor
        End Sub

        Public Overrides ReadOnly Property ComponentType() As Type
            Get
                Return basePropertyDescriptor.ComponentType
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return basePropertyDescriptor.IsReadOnly
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType() As Type
            Get
                Return basePropertyDescriptor.PropertyType
            End Get
        End Property

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return basePropertyDescriptor.CanResetValue(component)
        End Function

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return basePropertyDescriptor.GetValue(component)
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
            basePropertyDescriptor.ResetValue(component)
        End Sub

        ''' <summary>
        ''' Writes straight through without consulting IsReadOnly, so callers such as Program.Main
        ''' test it first.
        ''' </summary>
        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            basePropertyDescriptor.SetValue(component, value)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return basePropertyDescriptor.ShouldSerializeValue(component)
        End Function
    End Class
End Namespace
