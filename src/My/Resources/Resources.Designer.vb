Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Lunatlas.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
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

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Icon semblable à (Icône).
        '''</summary>
        Friend ReadOnly Property Fl_Bas() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Fl_Bas", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Icon semblable à (Icône).
        '''</summary>
        Friend ReadOnly Property Fl_Dr() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Fl_Dr", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Icon semblable à (Icône).
        '''</summary>
        Friend ReadOnly Property Fl_Ga() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Fl_Ga", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Icon semblable à (Icône).
        '''</summary>
        Friend ReadOnly Property Fl_Ha() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Fl_Ha", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoAide() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoAide", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoAuteurs_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoAuteurs_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoAuteurs_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoAuteurs_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoBulles_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoBulles_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoBulles_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoBulles_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCartes_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCartes_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCartes_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCartes_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCercleLune_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCercleLune_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCercleLune_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCercleLune_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoConfig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoConfig", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCouleurs_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCouleurs_7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCroix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCroix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoDisque() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoDisque", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoEphemerides() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoEphemerides", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoFlecheBas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoFlecheBas", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoFlecheDroite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoFlecheDroite", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoFlecheGauche() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoFlecheGauche", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoFlecheHaut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoFlecheHaut", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoImages_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoImages_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoImages_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoImages_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoMiroirHoriz_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoMiroirHoriz_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoMiroirHoriz_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoMiroirHoriz_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoMiroirVerti_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoMiroirVerti_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoMiroirVerti_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoMiroirVerti_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoPhases() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoPhases", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoQuitte() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoQuitte", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoSites_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoSites_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoSites_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoSites_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTaille100() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTaille100", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTaille50() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTaille50", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTailleMax() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTailleMax", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTailleMoins() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTailleMoins", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTaillePlus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTaillePlus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTexteMoins() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTexteMoins", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextePlus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextePlus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextesCligno_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextesCligno_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextesCligno_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextesCligno_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextesImages_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextesImages_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextesImages_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextesImages_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextesPhases_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextesPhases_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoTextesPhases_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoTextesPhases_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoVersion() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoVersion", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Icon semblable à (Icône).
        '''</summary>
        Friend ReadOnly Property Img_Lune() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Img_Lune", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_CD", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_CM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_CM", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_DQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_DQ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_GD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_GD", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_GM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_GM", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_NL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_NL", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_PL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_PL", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Recherche une ressource localisée de type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Ph_PQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ph_PQ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
