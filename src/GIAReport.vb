''' <summary>
''' Holds one report's data as plain text, with nested types for its display labels and related
''' text. Every top-level property of GIAReport is a String, including flags, dates, measurements
''' and URLs, so parsing, comparison and validation are left to callers. Header, LabelValue, Labels,
''' Label, Metadata and Legacy are nested types, but none of GIAReport's own properties refer to
''' them, so a GIAReport instance carries only the flat string fields and the nested objects must be
''' created and filled separately. The class has no methods, constructors or checks, and any
''' property left unset stays Nothing.
''' </summary>
Public Class GIAReport

    ''' <summary>
    ''' The three encrypted report numbers are separate strings; nothing here derives them from
    ''' REPORT_NO or keeps them in step, so whoever fills the object must set each one.
    ''' </summary>
    Public Property ENCRYPTED_REPORT_NO As String
    Public Property SIMPLE_ENCRYPTED_REPORT_NO As String
    Public Property ENCRYPTOR_ENCRYPTED_REPORT_NO As String
    Public Property REPORT_NO As String
    Public Property REPORT_TYPE As String
    Public Property REPORT_TYPE_CODE As String
    Public Property REPORT_DT As String
    ''' <summary>
    ''' IS_SLEEVE, DIGITAL_RPT_FLG, IS_PDF_AVAILABLE, isGraphQL and IS_AGS are text rather than
    ''' Boolean, so callers must test them by string comparison and allow for Nothing when they were
    ''' never set.
    ''' </summary>
    Public Property IS_SLEEVE As String
    Public Property SHAPE As String
    Public Property MEASUREMENTS As String
    ''' <summary>
    ''' WEIGHT, DEPTH, TABLE and the angle and height fields are strings, so their text is kept
    ''' exactly as supplied and any arithmetic needs the caller to parse them first.
    ''' </summary>
    Public Property WEIGHT As String
    Public Property COLOR_GRADE As String
    Public Property CLARITY_GRADE As String
    Public Property CUT_GRADE As String
    Public Property DEPTH As String
    Public Property TABLE As String
    Public Property CROWN_ANGLE As String
    Public Property CROWN_HEIGHT As String
    Public Property PAVILION_ANGLE As String
    Public Property PAVILION_DEPTH As String
    Public Property STAR_LENGTH As String
    Public Property LOWER_HALF As String
    Public Property GIRDLE As String
    Public Property CULET As String
    Public Property POLISH As String
    Public Property SYMMETRY As String
    Public Property FLUORESCENCE As String
    Public Property CLARITY_CHARACTERISTICS As String
    Public Property INSCRIPTION As String
    Public Property REPORT_COMMENTS As String
    Public Property REPORT_SLEEVE_MSG As String
    Public Property INFO_MSG As String
    Public Property DIGITAL_RPT_FLG As String
    Public Property IS_PDF_AVAILABLE As String
    ''' <summary>
    ''' The name PDF_URL occurs in three shapes: here as the raw value, in Header as a label with a
    ''' value, and in Labels as a label with a tooltip.
    ''' </summary>
    Public Property PDF_URL As String
    Public Property isGraphQL As String
    Public Property PROPIMG As String
    Public Property PLOTIMG As String
    Public Property INSCRIPTION_REFERENCE_ID As String
    Public Property DIGITAL_CARD As String
    Public Property IS_AGS As String
    ''' <summary>
    ''' TIME_CACHED is a String, not a DateTime; nothing here parses, compares or expires it.
    ''' </summary>
    Public Property TIME_CACHED As String

    ''' <summary>
    ''' Groups three report fields as label and value pairs; its values are not copied from the
    ''' outer REPORT_NO, REPORT_DT or PDF_URL properties.
    ''' </summary>
    Public Class Header
        Public Property REPORT_NO As LabelValue
        Public Property REPORT_DT As LabelValue
        Public Property PDF_URL As LabelValue
    End Class

    ''' <summary>
    ''' Pairs the display text for a field with that field's value, as used by each Header property.
    ''' </summary>
    Public Class LabelValue
        Public Property LABEL As String
        Public Property VALUE As String
    End Class

    ''' <summary>
    ''' Maps field names to Label objects; several entries, such as the jewelry, stone and sharing
    ''' labels, have no matching outer property, and INSCRIPTIONS and INSCRIPTION are distinct
    ''' entries that must be set independently.
    ''' </summary>
    Public Class Labels
        Public Property JEWELRY_REPORT_TITLE As Label
        Public Property JEWELRY_DESCRIPTION As Label
        Public Property METAL_TESTED_AS As Label
        Public Property ITEMS_WEIGHT As Label
        Public Property ENGRAVINGS As Label
        Public Property STAMPINGS As Label
        Public Property IMAGE_COMMENTS As Label
        Public Property GIA_REPORTS As Label
        Public Property CONTINUE_READING_REPORT As Label
        Public Property REPORT_NO As Label
        Public Property REPORT_DT As Label
        Public Property SHAPE As Label
        Public Property MEASUREMENTS As Label
        Public Property WEIGHT As Label
        Public Property COLOR_GRADE As Label
        Public Property CLARITY_GRADE As Label
        Public Property CUT_GRADE As Label
        Public Property INSCRIPTIONS As Label
        Public Property INSCRIPTION As Label
        Public Property ADDITIONAL_REPORTS As Label
        Public Property STONE_DETAILS As Label
        Public Property TOTAL_STONES As Label
        Public Property STONE_TYPE As Label
        Public Property ESTIMATED_CLARITY_RANGE As Label
        Public Property ESTIMATED_COLOR_RANGE As Label
        Public Property ESTIMATED_TOTAL_CARAT_WEIGHT As Label
        Public Property ADDITIONAL_SHAPES As Label
        Public Property JEWELRY_DETAILS As Label
        Public Property GEM_REPORTS As Label
        Public Property JEWELRY_OVERVIEW As Label
        Public Property JEWELRY_VIDEO As Label
        Public Property PDF_URL As Label
        Public Property JEWELRY_TOP_VIEW_IMAGE As Label
        Public Property JEWELRY_SIDE_VIEW_IMAGE As Label
        Public Property EMAIL_REPORT As Label
        Public Property SHARE_REPORT As Label
        ''' <summary>
        ''' Holds a Legacy block of further text strings, separate from the Label entries above,
        ''' which have tooltips.
        ''' </summary>
        Public Property legacy As Legacy
    End Class

    ''' <summary>
    ''' Holds the display text and tooltip for one field; both are plain strings with no formatting
    ''' applied here.
    ''' </summary>
    Public Class Label
        Public Property label As String
        Public Property tooltip As String
    End Class

    ''' <summary>
    ''' Holds version and locale as strings; nothing in this class reads them or chooses labels by
    ''' locale.
    ''' </summary>
    Public Class Metadata
        Public Property version As String
        Public Property locale As String
    End Class

    ''' <summary>
    ''' Each property is a single text string named exactly as it stands, with no tooltip or value
    ''' pairing, unlike Label and LabelValue.
    ''' </summary>
    Public Class Legacy
        Public Property gia_www_i18n_moreinfolistedinreport As String
        Public Property gia_www_i18n_download_report_pdf As String
        Public Property gia_www_i18n_email_report As String
        Public Property gia_www_i18n_email_subject As String
        Public Property gia_www_i18n_email_body As String
        Public Property gia_www_i18n_get_report_access_card As String
        Public Property gia_www_i18n_diamond_type_letter As String
        Public Property gia_www_i18n_diamond_type_letter_with_photo As String
        Public Property gia_www_i18n_diamond_color_treatment_letter As String
        Public Property gia_www_i18n_view_ereport As String
        Public Property gia_www_i18n_giapagetitleprefix As String
        Public Property gia_www_i18n_go As String
        Public Property gia_www_i18n_loadingreportcheck As String
        Public Property gia_www_i18n_nomatchfound As String
        Public Property gia_www_i18n_note As String
        Public Property gia_www_i18n_validateadiffreport As String
        Public Property gia_www_i18n_contactus As String
        Public Property gia_www_i18n_checkreportnum As String
        Public Property gia_www_i18n_enterreportno As String
        Public Property gia_www_i18n_giareportnum As String
        Public Property gia_www_i18n_loading As String
        Public Property gia_www_i18n_dateofissue As String
        Public Property gia_www_i18n_downloadpdf As String
        Public Property gia_www_i18n_getacrobatreader As String
        Public Property gia_www_i18n_titlenotavailable As String
        Public Property gia_www_i18n_importantlimitations As String
        Public Property gia_www_i18n_gradingscales As String
        Public Property gia_www_i18n_verifyanotherreport As String
        Public Property gia_www_i18n_report As String
        Public Property gia_www_i18n_close As String
        Public Property gia_www_i18n_viewreportenterchars As String
        Public Property gia_www_i18n_viewreport As String
        Public Property gia_www_i18n_servicefailure As String
        Public Property gia_www_i18n_checklater As String
        Public Property gia_www_i18n_rc_q As String
        Public Property gia_www_i18n_rc_a As String
        Public Property gia_www_i18n_rcshowdetails As String
        Public Property gia_www_i18n_rchidedetails As String
        Public Property gia_www_i18n_meleereportnum As String
        Public Property gia_www_i18n_emailsubject As String
        Public Property gia_www_i18n_emailbody As String
        Public Property gia_www_i18n_emailreport As String
        Public Property gia_www_i18n_emailsubjectmelee As String
        Public Property gia_www_i18n_emailbodymelee As String
        Public Property gia_www_i18n_emailreport_melee As String
        Public Property gia_www_i18n_dorimgcaption As String
        Public Property gia_www_i18n_reportcheckmoreaboutlgdr As String
        Public Property gia_www_i18n_learnmore As String
        Public Property gia_www_i18n_reportchecktitlelgdr As String
        Public Property gia_www_i18n_reportchecktitlelgcd As String
        Public Property gia_www_i18n_reportchecktitlelgci As String
        Public Property gia_www_i18n_reportchecktitlelgdoss As String
        Public Property gia_www_i18n_lgdrdisclosure As String
        Public Property gia_www_i18n_dordisclaimer As String
        Public Property gia_www_i18n_olddordisclaimer As String
        Public Property gia_www_i18n_details As String
        Public Property gia_www_i18n_inscriptionimageshown As String
    End Class

End Class
