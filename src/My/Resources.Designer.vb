Namespace My.Resources

    '厳密に型指定されたリソース クラス: My/Resources.resx のアイコンを取り出します。
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AsHypoTrochoidGraph.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property As_Pen_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Pen_60"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property As_Aya_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Aya_60"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property As_Mika_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Mika_60"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property As_Riku_60() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("As_Riku_60"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
