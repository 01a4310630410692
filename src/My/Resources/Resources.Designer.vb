Namespace My.Resources
    
    '''<summary>
    '''  ÉLÉâÉXÅAç Çî“ÅAóöéÅShÇÀóopÉÅÅ[ÉãÉAÉNÉZÉXÇëŒè€Ç∆Ç∑ÇÈÅAå^ïtÇ´É\ÉäÉÖÅ[ÉVÉáÉìÇµÇΩÉäÉ\Å[ÉXÇëﬁíäÇ∑ÇÈÇΩÇﬂÇÃÅA
    '''            ÉRÅ[ÉhèÿÇ≈Ç∑ÅB
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Ç±ÇÃÉNÉâÉXÇ≈égópÇ≥ÇÍÇƒÇ¢ÇÈÉLÉÉÉbÉVÉÖÇ≥ÇÍÇΩ ResourceManager ÉCÉìÉXÉ^ÉìÉXÇï‘ÇµÇ‹Ç∑ÅB
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Software_to_solve_Number_Place_step_by_step_Type.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  ÉRÅ[ÉhÉÅí∑åÉåÅ[Å[ÉgéÊìæÉÑÅ[ÉãÇÃå^ïtÇ´ÉeÉLÉXÉgÅ\ÉäÉ\Å[ÉXÇoÇÕÉåÅ[ÉgÇ∑ÇÈÇΩÇﬂÇÃÅA
        '''  ÇåƒÇ—èoÇµÇÃÉXÉåÉbÉhÇÃåªç›ÉXÉåÉbÉhÅ@CurrentUICultureÅ@ÉvÉçÉpÉeÉBÇoÇÕÉI∞óóòÇ∑ÇÈÅ@ÅB
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
    End Module
End Namespace
