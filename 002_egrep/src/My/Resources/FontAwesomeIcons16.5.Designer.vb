Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Class FontAwesomeIcons16
        
        Friend Shared ReadOnly Property frown_open_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frown_open_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frown_open_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frown_open_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frown_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frown_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frown_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("frown_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property funnel_dollar_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("funnel_dollar_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property futbol_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("futbol_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property futbol_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("futbol_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gamepad_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gamepad_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gas_pump_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gas_pump_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gavel_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gavel_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gem_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gem_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gem_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gem_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property genderless_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("genderless_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ghost_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ghost_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gift_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gift_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gifts_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gifts_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property glass_cheers_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glass_cheers_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property glass_martini_alt_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glass_martini_alt_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property glass_martini_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glass_martini_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property glass_whiskey_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glass_whiskey_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property glasses_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("glasses_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property globe_africa_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("globe_africa_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property globe_americas_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("globe_americas_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property globe_asia_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("globe_asia_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property globe_europe_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("globe_europe_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property globe_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("globe_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property golf_ball_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("golf_ball_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property gopuram_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gopuram_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property graduation_cap_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graduation_cap_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property greater_than_equal_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("greater_than_equal_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property greater_than_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("greater_than_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grimace_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grimace_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grimace_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grimace_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_alt_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_alt_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_alt_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_alt_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_beam_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_beam_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_beam_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_beam_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_beam_sweat_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_beam_sweat_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_beam_sweat_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_beam_sweat_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_hearts_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_hearts_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_hearts_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_hearts_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_squint_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_squint_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_squint_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_squint_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_squint_tears_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_squint_tears_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_squint_tears_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_squint_tears_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_stars_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_stars_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_stars_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_stars_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tears_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tears_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tears_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tears_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tongue_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tongue_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tongue_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tongue_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tongue_squint_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tongue_squint_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tongue_squint_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tongue_squint_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tongue_wink_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tongue_wink_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_tongue_wink_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_tongue_wink_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_wink_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_wink_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grin_wink_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grin_wink_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grip_horizontal_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grip_horizontal_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grip_lines_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grip_lines_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grip_lines_vertical_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grip_lines_vertical_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property grip_vertical_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("grip_vertical_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property guitar_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("guitar_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property h_square_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("h_square_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hamburger_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hamburger_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hammer_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hammer_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hamsa_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hamsa_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_holding_heart_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_holding_heart_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_holding_medical_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_holding_medical_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_holding_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_holding_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_holding_usd_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_holding_usd_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_holding_water_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_holding_water_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_lizard_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_lizard_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_lizard_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_lizard_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_middle_finger_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_middle_finger_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_paper_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_paper_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_paper_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_paper_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_peace_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_peace_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_peace_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_peace_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_down_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_down_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_down_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_down_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_left_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_left_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_left_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_left_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_right_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_right_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_right_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_right_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_up_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_up_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_point_up_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_point_up_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_pointer_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_pointer_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_pointer_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_pointer_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_rock_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_rock_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_rock_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_rock_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_scissors_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_scissors_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_scissors_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_scissors_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_sparkles_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_sparkles_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_spock_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_spock_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hand_spock_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hand_spock_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hands_helping_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hands_helping_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hands_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hands_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hands_wash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hands_wash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property handshake_alt_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("handshake_alt_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property handshake_regular16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("handshake_regular16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property handshake_slash_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("handshake_slash_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property handshake_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("handshake_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hanukiah_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hanukiah_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property hard_hat_solid16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hard_hat_solid16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace
