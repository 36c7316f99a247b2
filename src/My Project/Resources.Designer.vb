Namespace My.Resources

    ''' <summary>
    ''' The basic strategy charts from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BlackjackCardCounter.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property blackjack_basic_strategy_single_deck() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blackjack_basic_strategy_single_deck"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blackjack_basic_strategy_double_deck() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blackjack_basic_strategy_double_deck"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blackjack_basic_strategy_multi_deck() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blackjack_basic_strategy_multi_deck"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
