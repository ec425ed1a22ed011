Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Klasa zasobu fortysowanego, typu itp.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module LocalizedStrings
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Zwraca zbuforowane wystąpienie klasy ResourceManager używane przez tę klasę.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResources.StringTable.GetString(7860), GetType(LocalizedStrings).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Przesłania właściwość CurrentUICulture bieżącego wątku dla wszystkich
        '''  przypadków przeszukiwania zasobów przy użyciu tej klasy zasobów fortysowanego, typu itp..
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property txt_Wiersz_jest_bledny() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(7892), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtAllRightReserved() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(7940), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtAnuluj() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(7668), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtBlad() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(7982), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtBledna_nazwa_koloru() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8000), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtError1FormGlowna_load() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8048), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtKomunikat() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8100), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtLicencja() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8128), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtLicencjadla() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8154), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtLicencjobiorca() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8186), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtNie_mozna_poprawnie_zapisac_pliku() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8224), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtNie_mozna_utworzyc_pliku() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8300), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtNie_mozna_uzyskac_dostepu() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8358), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtNie_mozna_zapisac_definicji_kolorow_dodatkowych() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8418), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtOdcien() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8522), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtOstrzezenie() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8544), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtOtworz() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8576), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPlik_zajety_inna_aplikacja() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8598), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPonow() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8660), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPrawdopodobnie_only_read() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8680), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPrzerwac_dzialanie_modulu() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8738), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtSkladoweCMYK() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8798), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtSkladoweCMYKAlt() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8832), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtStrona() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8872), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtWiersz() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8894), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtZwolnij_plik_iponow() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.GetString(8916), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtDocPg() As String
            Get
                Return ResourceManager.GetString("txtDocPg", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPodgladud() As String
            Get
                Return ResourceManager.GetString("txtPodgladud", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtNazwaKoloru() As String
            Get
                Return ResourceManager.GetString("txtNazwaKoloru", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtRUstawienia_ListaKolorowDodatkowych() As String
            Get
                Return ResourceManager.GetString("txtRUstawienia_ListaKolorowDodatkowych", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtAutor() As String
            Get
                Return ResourceManager.GetString("txtAutor", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txttytulmaterialu() As String
            Get
                Return ResourceManager.GetString("txttytulmaterialu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txttemat() As String
            Get
                Return ResourceManager.GetString("txttemat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtSlowa_kluczowe() As String
            Get
                Return ResourceManager.GetString("txtSlowa_kluczowe", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtVersje() As String
            Get
                Return ResourceManager.GetString("txtVersje", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPDFX4() As String
            Get
                Return ResourceManager.GetString("txtPDFX4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtOk() As String
            Get
                Return ResourceManager.GetString("txtOk", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtBiala() As String
            Get
                Return ResourceManager.GetString("txtBiala", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtCzarna() As String
            Get
                Return ResourceManager.GetString("txtCzarna", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtDuze() As String
            Get
                Return ResourceManager.GetString("txtDuze", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtFokusUwaga() As String
            Get
                Return ResourceManager.GetString("txtFokusUwaga", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtPrzegladarkaGrafiki() As String
            Get
                Return ResourceManager.GetString("txtPrzegladarkaGrafiki", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtWersjaOnlyUp() As String
            Get
                Return ResourceManager.GetString("txtWersjaOnlyUp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property txtSzkolnyNakladZoplaty() As String
            Get
                Return ResourceManager.GetString("txtSzkolnyNakladZoplaty", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
