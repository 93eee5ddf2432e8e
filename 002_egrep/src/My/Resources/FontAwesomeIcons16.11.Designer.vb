Option Strict On
Option Explicit On

Namespace My.Resources
    
    Partial Friend Class FontAwesomeIcons16
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property upload_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("upload_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_alt_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_alt_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_alt_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_alt_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_astronaut_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_astronaut_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_check_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_check_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_circle_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_circle_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_circle_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_circle_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_clock_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_clock_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_cog_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_cog_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_edit_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_edit_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_friends_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_friends_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_graduate_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_graduate_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_injured_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_injured_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_lock_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_lock_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_md_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_md_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_minus_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_minus_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_ninja_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_ninja_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_nurse_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_nurse_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_plus_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_plus_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_secret_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_secret_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_shield_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_shield_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_tag_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_tag_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_tie_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_tie_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property user_times_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("user_times_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property users_cog_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("users_cog_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property users_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("users_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property users_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("users_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property utensil_spoon_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("utensil_spoon_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property utensils_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("utensils_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vector_square_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vector_square_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property venus_double_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("venus_double_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property venus_mars_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("venus_mars_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property venus_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("venus_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vest_patches_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vest_patches_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vest_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vest_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vial_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vial_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vials_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vials_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property video_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("video_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property video_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("video_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vihara_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vihara_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property virus_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("virus_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property virus_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("virus_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property viruses_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("viruses_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property voicemail_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("voicemail_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property volleyball_ball_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volleyball_ball_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property volume_down_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_down_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property volume_mute_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_mute_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property volume_off_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_off_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property volume_up_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("volume_up_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vote_yea_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vote_yea_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property vr_cardboard_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("vr_cardboard_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property walking_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("walking_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wallet_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wallet_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property warehouse_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warehouse_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property water_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("water_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wave_square_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wave_square_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property weight_hanging_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("weight_hanging_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property weight_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("weight_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wheelchair_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wheelchair_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wifi_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wifi_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wind_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wind_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_close_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_close_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_close_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_close_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_maximize_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_maximize_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_maximize_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_maximize_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_minimize_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_minimize_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_minimize_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_minimize_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_restore_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_restore_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property window_restore_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("window_restore_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wine_bottle_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wine_bottle_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wine_glass_alt_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wine_glass_alt_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wine_glass_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wine_glass_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property won_sign_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("won_sign_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property wrench_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wrench_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property x_ray_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("x_ray_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property yen_sign_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yen_sign_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend Shared ReadOnly Property yin_yang_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yin_yang_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
