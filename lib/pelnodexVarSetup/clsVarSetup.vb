' Stands in for the in-house library pelnodexVarSetup (also called cspVarSetup): the user and site setting records.
Namespace pelnodexVarSetup
    ''' <summary>
    ''' clsVarSetup only groups the record structures; modCommon keeps one wsRecord in WSREC, one
    ''' wksRecord per site in WKSREC and the signed-in user in mUsrR.
    ''' </summary>
    Public Class clsVarSetup
        ' One user (table usr): rights are "1" when granted; Bu is the user's department ("99" manager).
        Public Structure userRecord
            ''' <summary>
            ''' FillRecord matches a column to a field by name, ignoring case, or by the part after
            ''' its first underscore (user_id fills ID).
            ''' </summary>
            Public ID As String, Name As String, Bu As String, Pass As String
            ''' <summary>
            ''' AuthChk grants a right only when the trimmed value is exactly "1"; any kind other
            ''' than S, I, U or D checks aPrint.
            ''' </summary>
            Public aSelect As String, aInsert As String, aUpdate As String, aDelete As String, aPrint As String
            Public ReadingAuth As String, Auth As String
        End Structure

        ' The site settings (table wsrec, one row).
        Public Structure wsRecord
            ''' <summary>
            ''' JinryoDir and MisDir are prefixes that get the site number appended to name a visit
            ''' database; DBDir is used as given.
            ''' </summary>
            Public DBDir As String, JinryoDir As String, MisDir As String, ChartImgDir As String, HosName As String
            Public Local As String, Yewe As String, Gigan As String, GanhoGubun As String, JuyoKwamok As String
            Public RollprtSet As String, NewByEntry As String, YoungsuPrtProg As String, ByungAllPrt As String, JungmyungPrt As String
            ''' <summary>
            ''' Encryptsql passes EncKey to AES_ENCRYPT as the key.
            ''' </summary>
            Public ARinterlockP As String, preCheckMethod As String, preCheckSite As String, EncKey As String
            Public Setup4 As String, Setup18 As String, Setup30 As String, Setup40 As String, Setup44 As String, Setup45 As String
            Public Setup46 As String, Setup47 As String, Setup48 As String, Setup49 As String, Setup60 As String, Setup64 As String
            Public Setup71 As String, Setup74 As String, Setup78 As String, Setup84 As String, Setup86 As String, Setup91 As String
            Public Setup104 As String, Setup110 As String, Setup111 As String, Setup119 As String, Setup122 As String, Setup146 As String
            Public Setup148 As String, Setup153 As String, Setup179 As String, Setup191 As String, Setup194 As String, Setup199 As String
            Public Setup202 As String, Setup203 As String, Setup211 As String, Setup229 As String, Setup238 As String, Setup251 As String
            ''' <summary>
            ''' A Boolean is True when its column's trimmed text starts with Y, 1 or T in any case;
            ''' a NULL or missing column leaves False.
            ''' </summary>
            Public HanLocalYn As Boolean, HanbangYn As Boolean, UseReading As Boolean, UseEMR As Boolean, UseCommonForm As Boolean
            Public TitleInfoSetting As Boolean, AutoRegist As Boolean, preCheckUsing As Boolean, preCheckSelect As Boolean
            Public PassYn As Boolean, ttsYn As Boolean
        End Structure

        ' One site (table wksrec, one row per saup).
        Public Structure wksRecord
            ''' <summary>
            ''' WKSREC is indexed by Val of saup and grows past 9 when a higher saup appears.
            ''' </summary>
            Public Saup As String, SangHo As String, Yoyangno As String, kSetup4 As String, kSetup10 As String, kSetup28 As String
        End Structure
    End Class
End Namespace
