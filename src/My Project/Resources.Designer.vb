Namespace My.Resources

    'Strongly typed access to My Project/Resources.resx, in the form the resource designer writes.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WinO.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_1")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_2")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_3")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _4() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_4")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _5() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_5")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _6() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_6")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _7() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_7")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _8() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_8")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _9() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_9")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _10() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_10")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _11() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_11")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _12() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_12")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _13() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_13")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _14() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_14")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property _15() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("_15")
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
