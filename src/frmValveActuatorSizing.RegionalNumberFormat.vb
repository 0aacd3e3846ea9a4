' Rewrites a number string typed under the current thread culture into a dot-decimal form without
' that culture's group separators. It does this by matching the culture name against fixed lists
' and applying a few character replacements. Which replacements run depends only on which list
' holds the culture name. The form's partial class keeps no state here; the function reads
' CultureInfo.CurrentCulture at call time, so a culture change between calls changes the result.
' Nothing is parsed or checked: the output is still a string, and text that is not a number passes
' through with only the listed characters changed.
Imports System.Math
Imports ActuatorSizing.frmValveActuatorSizing
Imports ActuatorSizing.modCriticalCalculation
Imports ActuatorSizing.modGeneral

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This function accepts a string and converts it to English USA regional value format
    ''' </summary>
    Public Function ConvertRegionalFormat(ByVal inputValue As String) As String
        ' Every branch assigns this before the single Return, so the result always reflects
        ' exactly one branch. VB identifiers are case-insensitive, so the spellings
        ' stringtoconvert and stringToconvert below are this same variable. Calling Replace on an
        ' inputValue of Nothing raises a NullReferenceException in whichever branch runs, since no
        ' branch checks for it.
        Dim stringToConvert As String
        ' CultureInfo.ToString returns the culture name, and each test is an exact, case-sensitive
        ' string match against it. A neutral culture such as "fr", or any name not written in
        ' these lists, falls through to the final Else. The branches are tested in order and the
        ' first match wins, so a name placed in two lists would only ever get the earlier branch's
        ' treatment.
        If (System.Globalization.CultureInfo.CurrentCulture.ToString() = "bg-BG") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "cs-CZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fi-FI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fr-FR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "hu-HU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "nb-NO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "pl-PL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ru-RU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sk-SK") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "uk-UA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "be-BY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "lv-LV") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "az-Latn-AZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ka-GE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "uz-Latn-UZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "tt-RU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "mn-MN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "nn-NO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sv-FI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "az-Cyrl-AZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "uz-Cyrl-UZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fr-CA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fr-LU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fr-MC") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sma-NO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "smn-FI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "se-FI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sms-FI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "smj-NO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "lb-LU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "se-NO") Then
            ' Cultures in this group write a comma as the decimal mark, so each comma becomes a
            ' dot, for example "1234,5" to "1234.5". Only commas are touched; any other character
            ' in the input, including spaces between digit groups, is left as it stands.
            stringToConvert = inputValue.replace(",", ".")
        ElseIf (System.Globalization.CultureInfo.CurrentCulture.ToString() = "de-CH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "it-CH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fr-CH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "de-LI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "rm-CH") Then
            ' These cultures group digits with an apostrophe and already use a dot for decimals,
            ' so removing each apostrophe is enough: "1'234.5" becomes "1234.5". Commas and dots
            ' are not changed in this branch.
            stringToConvert = inputValue.replace("'", "")
        ElseIf (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ca-ES") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "da-DK") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "de-DE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "eu-ES") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "el-GR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "mk-MK") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "is-IS") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fo-FO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "it-IT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ms-MY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "nl-NL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "gl-ES") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "pt-BR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fr-BE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ro-RO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "nl-BE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "hr-HR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "pt-PT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sq-AL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sr-Latn-CS") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sv-SE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ms-BN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "tr-TR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "de-AT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "id-ID") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-ES") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sl-SI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sr-Cyrl-CS") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "lt-LT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "de-LU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "vi-VN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-CR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-VE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fy-NL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-CO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "se-SE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-AR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sma-SE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-EC") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "hr-BA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-CL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "bs-Latn-BA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-UY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "bs-Cyrl-BA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-PY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "arn-CL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-BO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "quz-EC") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sr-Cyrl-BA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sr-Latn-BA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "smj-SE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "quz-BO") Then
            ' These cultures group with a dot and mark decimals with a comma, so the dots are
            ' removed first. The order of the two steps matters: if commas were turned into dots
            ' first, this line would then delete the new decimal dot as well, and "1.234,5" would
            ' end as "12345" instead of "1234.5".
            stringToConvert = inputValue.Replace(".", "")
            ' With group dots gone, the remaining comma is the decimal mark and becomes a dot.
            ' Worked through both steps, "1.234,5" gives "1234,5" and then "1234.5". An input
            ' holding several commas would end up with several dots, since every comma is
            ' replaced.
            stringtoconvert = stringToConvert.Replace(",", ".")
        ElseIf (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-SA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-EG") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "zh-TW") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "zh-HK") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-US") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-AU") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "he-IL") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-LY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ja-JP") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "zh-SG") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ko-KR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-CA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "th-TH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-GT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ur-PK") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-DZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "hy-AM") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "zh-MO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "af-ZA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-NZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "hi-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-MA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sw-KE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-IE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "pa-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-PA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "gu-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-TN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ta-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-ZA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "te-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-DO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "kn-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-OM") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "mr-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-JM") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "sa-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-YE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "kok-IN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-029") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "syr-SY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-SY") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "dv-MV") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-BZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-IQ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-PE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "zh-CN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-JO") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-GB") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-TT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-MX") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-LB") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-ZW") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-PR") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-KW") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "zu-ZA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-PH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "xh-ZA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-AE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "tn-ZA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-BH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "quz-PE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ar-QA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "cy-GB") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-SV") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "fil-PH") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-HN") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "iu-Latn-CA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "es-NI") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "mi-NZ") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ga-IE") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "ns-ZA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "moh-CA") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "mt-MT") Or _
            (System.Globalization.CultureInfo.CurrentCulture.ToString() = "en-IN") Then
            ' These cultures already use a dot for decimals and a comma for groups, so only the
            ' commas are removed: "1,234.5" becomes "1234.5". Input typed with a comma as the
            ' decimal mark under one of these cultures loses it, so "1,5" becomes "15".
            stringToConvert = inputValue.Replace(",", "")
        ElseIf System.Globalization.CultureInfo.CurrentCulture.ToString() = "fa-IR" Then
            ' For fa-IR, commas are treated as group separators and removed first, leaving any
            ' slash in place for the next step.
            stringToConvert = inputValue.Replace(",", "")
            ' The slash is then read as the decimal mark and becomes a dot. Traced through both
            ' lines, "1,234/5" gives "1234/5" and then "1234.5".
            stringtoconvert = stringToConvert.Replace("/", ".")
        ElseIf System.Globalization.CultureInfo.CurrentCulture.ToString() = "kk-KZ" Or _
            System.Globalization.CultureInfo.CurrentCulture.ToString() = "ky-KG" Then
            ' For kk-KZ and ky-KG, spaces between digit groups are removed first. Only the
            ' ordinary space character is matched here; other whitespace characters are left in
            ' the string.
            stringToConvert = inputValue.Replace(" ", "")
            ' With spaces gone, each comma is taken as the decimal mark and turned into a dot, so
            ' "1 234,5" is now "1234.5".
            stringToConvert = stringToconvert.Replace(",", ".")
            ' The Contains test only skips a Replace that would change nothing, so the result is
            ' the same with or without it. Either way, the hyphen is the third character these two
            ' cultures treat as part of the number's format.
            If stringToConvert.Contains("-") Then
                ' Every hyphen in the string becomes a dot, wherever it appears: "1 234-5" passes
                ' through the earlier lines as "1234-5" and ends here as "1234.5".
                stringToConvert = stringToConvert.Replace("-", ".")
            End If
        ElseIf System.Globalization.CultureInfo.CurrentCulture.ToString() = "et-EE" Then
            ' For et-EE only spaces are removed, so "1 234,5" becomes "1234,5"; commas and dots
            ' are left as typed, unlike in the first group.
            stringtoconvert = inputValue.Replace(" ", "")
        Else
            ' Any culture name not matched above gets the same treatment as the first group, with
            ' each comma turned into a dot. Dots and spaces are kept, so "1.234,5" becomes
            ' "1.234.5" here.
            stringToConvert = inputValue.Replace(",", ".")
        End If

        ' The result is still text, and the function never checks that it holds exactly one dot or
        ' only digits. Code that uses it gets back whatever characters were left after this one
        ' branch's replacements.
        Return stringToConvert
    End Function
End Class
