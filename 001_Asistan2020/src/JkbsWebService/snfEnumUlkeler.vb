Option Strict On
Option Explicit On


Namespace JkbsWebService

    ''' <summary>
    ''' This enum is the client-side copy of the service's nationality list. The serializer matches
    ''' it to the service by the contract name "snfEnum.Ulkeler" and the KBS_Model namespace, not by
    ''' the VB identifier. The identifier can therefore differ (a dot is not allowed in it), but
    ''' those two strings must stay exactly as they are, or every message that carries this type
    ''' fails to bind. The attribute marks the file as generated, so updating the service reference
    ''' rewrites it and hand edits here do not survive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="snfEnum.Ulkeler", [Namespace]:="http://schemas.datacontract.org/2004/07/KBS_Model")>  _
    Public Enum snfEnumUlkeler
        
        ''' <summary>
        ''' Every member carries EnumMemberAttribute without a Value, so DataContractSerializer
        ''' writes and reads the member name itself as text, and the number after the equals sign
        ''' never goes over the wire. Renaming a member changes what is sent; renumbering one does
        ''' not. If the service sends a name that has no member here, the whole reply fails to
        ''' deserialize rather than falling back to a default. Likewise, an Integer cast to this
        ''' type with no matching member, such as 5 or 1244, cannot be serialized, and the call
        ''' fails before anything is sent. Zero is the default of any field of this type, so a
        ''' record whose nationality was never assigned holds TANIMSIZ and is sent under that name,
        ''' not left out.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TANIMSIZ = 0
        
        ''' <summary>
        ''' TURKIYE takes 1001 and sits ahead of the alphabetical run that follows. The values from
        ''' here to ZIMBABWE are contiguous: 1243 - 1001 + 1 = 243 members, so each Integer from
        ''' 1001 to 1243 maps to exactly one member, and with TANIMSIZ the type has 244. Under
        ''' Option Strict On, turning an Integer into this type needs an explicit CType or
        ''' DirectCast. Neither checks that the value is defined, so use [Enum].IsDefined when the
        ''' number comes from outside.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TURKIYE = 1001
        
        ''' <summary>
        ''' From AFGHANISTAN on, members are in alphabetical order of their names, and each value is
        ''' one above the previous. Inserting a member in the middle would leave every wire name
        ''' unchanged. It would, however, renumber every member after it, which changes the meaning
        ''' of any integer of this type that is kept outside the process, such as in settings or a
        ''' database column.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AFGHANISTAN = 1002
        
        ''' <summary>
        ''' ALBANIA is AFGHANISTAN plus one. Inside the alphabetical run, a member's zero-based
        ''' position is its value minus 1002. ALBANIA is 1003 - 1002 = 1, and ZIMBABWE is 1243 -
        ''' 1002 = 241, so the run after TURKIYE holds 242 members.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ALBANIA = 1003
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ALGERIA = 1004
        
        ''' <summary>
        ''' The underscore is part of the name, so it is also part of the text that is sent.
        ''' [Enum].Parse(GetType(snfEnumUlkeler), "AMERICAN SAMOA") throws ArgumentException because
        ''' no member is spelled that way. Text shown with spaces has to be turned back into the
        ''' exact name before it is parsed.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AMERICAN_SAMOA = 1005
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ANDORRA = 1006
        
        ''' <summary>
        ''' Converting a member to Integer is a widening conversion, so under Option Strict On it
        ''' needs no cast. Dim n As Integer = snfEnumUlkeler.ANGOLA gives 1007.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ANGOLA = 1007
        
        ''' <summary>
        ''' The type has no FlagsAttribute, and its values are not bit flags. ALBANIA Or ALGERIA is
        ''' 1003 Or 1004 = 1007, which is ANGOLA. [Enum].Parse also joins comma-separated names this
        ''' way, so "ALBANIA, ALGERIA" parses to ANGOLA rather than failing.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ANGUILLA = 1008
        
        ''' <summary>
        ''' ToString and [Enum].GetName return the declared name. CType(1009,
        ''' snfEnumUlkeler).ToString() yields "ANTARCTICA", the same text DataContractSerializer
        ''' writes. For an undefined number such as 1244, ToString returns the digits "1244" instead
        ''' of a name.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ANTARCTICA = 1009
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ANTIGUA_AND_BARBUDA = 1010
        
        ''' <summary>
        ''' [Enum].Parse is case-sensitive unless its ignoreCase argument is True. "Argentina"
        ''' throws, while Parse(GetType(snfEnumUlkeler), "Argentina", True) gives ARGENTINA, 1011.
        ''' The serializer has no such option and needs the exact case.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ARGENTINA = 1011
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ARMENIA = 1012
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ARUBA = 1013
        
        ''' <summary>
        ''' AUSTRALIA (1014) and AUSTRIA (1015) share the prefix AUSTR. A lookup that matches only
        ''' the start of a name finds both, so selecting one member needs a whole-name comparison.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AUSTRALIA = 1014
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AUSTRIA = 1015
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AZERBAIJAN = 1016
        
        ''' <summary>
        ''' [Enum].GetValues returns the members ordered by value, which here is also declaration
        ''' order: TANIMSIZ, then TURKIYE, then AFGHANISTAN through ZIMBABWE. A list filled from it
        ''' shows TURKIYE second, not between TUNISIA and TURKMENISTAN where its name would sort.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BAHAMAS = 1017
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BAHRAIN = 1018
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BANGLADESH = 1019
        
        ''' <summary>
        ''' Comparing two values of this type with &lt; or &gt; compares their numbers, not their
        ''' names. TURKIYE (1001) is smaller than every member except TANIMSIZ. Sorting records by
        ''' this field therefore puts unassigned records (0) first, then TURKIYE records, then the
        ''' rest from AFGHANISTAN onward.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BARBADOS = 1020
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BELARUS = 1021
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BELGIUM = 1022
        
        ''' <summary>
        ''' No two members share a number, so [Enum].GetName(GetType(snfEnumUlkeler), 1023) has
        ''' exactly one answer, "BELIZE". The same holds for every value from 1001 to 1243.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BELIZE = 1023
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BENIN = 1024
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BERMUDA = 1025
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BHUTAN = 1026
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BOLIVIA = 1027
        
        ''' <summary>
        ''' [Enum].IsDefined given a String compares names case-sensitively.
        ''' "BOSNIA_AND_HERZEGOVINA" gives True, and "Bosnia_And_Herzegovina" gives False. Given an
        ''' Integer, it tests the number instead, so 1028 gives True.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BOSNIA_AND_HERZEGOVINA = 1028
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BOTSWANA = 1029
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BOUVET_ISLAND = 1030
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BRAZIL = 1031
        
        ''' <summary>
        ''' The serializer writes the full name, never the number 1032, so every message that
        ''' carries this field pays for the length of the name. Message size depends on how long the
        ''' name is, not on the value.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BRITISH_INDIAN_OCEAN_TERRITORY = 1032
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BRUNEI_DARUSSALAM = 1033
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BULGARIA = 1034
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BURKINA_FASO = 1035
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BURUNDI = 1036
        
        ''' <summary>
        ''' A Select Case over this type can use a value range. Case snfEnumUlkeler.AFGHANISTAN To
        ''' snfEnumUlkeler.ZIMBABWE matches every member of the alphabetical run and nothing else,
        ''' because the run has no gaps. TURKIYE and TANIMSIZ then need their own Case clauses.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CAMBODIA = 1037
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CAMEROON = 1038
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CANADA = 1039
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CAPE_VERDE = 1040
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CAYMAN_ISLANDS = 1041
        
        ''' <summary>
        ''' A table of 243 slots indexed by value minus 1001 has one slot per member from TURKIYE to
        ''' ZIMBABWE; this member lands at 1042 - 1001 = 41. TANIMSIZ would give -1001, so it must
        ''' be checked before indexing.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CENTRAL_AFRICAN_REPUBLIC = 1042
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CHAD = 1043
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CHILE = 1044
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CHINA = 1045
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CHRISTMAS_ISLAND = 1046
        
        ''' <summary>
        ''' The wire text is exactly COCOS_KEELING_ISLANDS. Serialization does no normalization, so
        ''' a name read from elsewhere must match its underscores and case character for character.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        COCOS_KEELING_ISLANDS = 1047
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        COLOMBIA = 1048
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        COMOROS = 1049
        
        ''' <summary>
        ''' This member (1050) and the next (1051) both begin with CONGO_ but are distinct values.
        ''' Choosing by prefix or by a shortened name can pick the wrong one.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CONGO_REPUBLIC_OF = 1050
        
        ''' <summary>
        ''' The mixed case in names such as this one and CROATIA_Hrvatska is part of the serialized
        ''' value. XML text comparison is case-sensitive, so changing the whole name to upper case
        ''' would stop it matching the service.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CONGO_THE_DEMOCRATIC_REPUBLIC_OF_THE_formerly_Zaire = 1051
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        COOK_ISLANDS = 1052
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        COSTA_RICA = 1053
        
        ''' <summary>
        ''' This name and RÉUNION contain the letters Ô and É. Because the member name is the
        ''' serialized value, the source file must keep those characters intact. Saving it in an
        ''' encoding that loses them changes the text that is sent, and the service no longer
        ''' recognizes it.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CÔTE_DIVOIRE_Ivory_Coast = 1054
        
        ''' <summary>
        ''' Sorting member names with String.CompareOrdinal does not reproduce the declared order. Ô
        ''' is U+00D4, above every ASCII letter, so ordinally CÔTE_DIVOIRE_Ivory_Coast would fall
        ''' after CZECH_REPUBLIC (1058) and before DENMARK (1059). A culture-aware comparison keeps
        ''' it between COSTA_RICA and this member.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CROATIA_Hrvatska = 1055
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CUBA = 1056
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CYPRUS = 1057
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CZECH_REPUBLIC = 1058
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DENMARK = 1059
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DJIBOUTI = 1060
        
        ''' <summary>
        ''' DOMINICA (1061) is a prefix of DOMINICAN_REPUBLIC (1062). Both ordinal and culture-aware
        ''' sorting put the shorter name first, which agrees with their values.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DOMINICA = 1061
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DOMINICAN_REPUBLIC = 1062
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ECUADOR = 1063
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EGYPT = 1064
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EL_SALVADOR = 1065
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EQUATORIAL_GUINEA = 1066
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ERITREA = 1067
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ESTONIA = 1068
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ETHIOPIA = 1069
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FAEROE_ISLANDS = 1070
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FALKLAND_ISLANDS_MALVINAS = 1071
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FIJI = 1072
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FINLAND = 1073
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FRANCE = 1074
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FRENCH_GUIANA = 1075
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FRENCH_POLYNESIA = 1076
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FRENCH_SOUTHERN_TERRITORIES = 1077
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GABON = 1078
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GAMBIA = 1079
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GEORGIA = 1080
        
        ''' <summary>
        ''' CType(1081, snfEnumUlkeler) gives GERMANY. CType(1081 + 243, snfEnumUlkeler) gives 1324,
        ''' which is above ZIMBABWE and undefined, yet the cast still succeeds without an error.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GERMANY = 1081
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GHANA = 1082
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GIBRALTAR = 1083
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GREECE = 1084
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GREENLAND = 1085
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GRENADA = 1086
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUADELOUPE = 1087
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUAM = 1088
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUATEMALA = 1089
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUERNSEY = 1090
        
        ''' <summary>
        ''' GUINEA (1091), GUINEA_BISSAU (1092), EQUATORIAL_GUINEA (1066) and PAPUA_NEW_GUINEA
        ''' (1169) all contain GUINEA. A Contains search over the names returns all four.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUINEA = 1091
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUINEA_BISSAU = 1092
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GUYANA = 1093
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        HAITI = 1094
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        HEARD_ISLAND_AND_MCDONALD_ISLANDS = 1095
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        HONDURAS = 1096
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        HONG_KONG = 1097
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        HUNGARY = 1098
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ICELAND = 1099
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        INDIA = 1100
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        INDONESIA = 1101
        
        ''' <summary>
        ''' IRAN (1102) and IRAQ (1103) differ by one letter and by one in value. A name mistyped as
        ''' the other still parses without error and silently selects the neighbouring member.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IRAN = 1102
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IRAQ = 1103
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IRELAND = 1104
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ISRAEL = 1105
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ITALY = 1106
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        JAMAICA = 1107
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        JAPAN = 1108
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        JERSEY = 1109
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        JORDAN = 1110
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KAZAKHSTAN = 1111
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KENYA = 1112
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KIRIBATI = 1113
        
        ''' <summary>
        ''' NORTH_KOREA (1114) and SOUTH_KOREA (1115) sit among the K names, between KIRIBATI and
        ''' KUWAIT, so the run is not strictly sorted by member name. A binary search over names
        ''' taken in value order can miss them; sort the names first.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NORTH_KOREA = 1114
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SOUTH_KOREA = 1115
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KUWAIT = 1116
        
        ''' <summary>
        ''' This member sits where its name falls alphabetically, between KUWAIT and KYRGYZSTAN, so
        ''' its value follows the same one-step sequence as its neighbours.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KUZEY_KIBRIS_TURK_CUMHURIYETI = 1117
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KYRGYZSTAN = 1118
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LAO_PEOPLES_DEMOCRATIC_REPUBLIC = 1119
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LATVIA = 1120
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LEBANON = 1121
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LESOTHO = 1122
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LIBERIA = 1123
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LIBYA = 1124
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LIECHTENSTEIN = 1125
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LITHUANIA = 1126
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LUXEMBOURG = 1127
        
        ''' <summary>
        ''' [Enum].TryParse(Of snfEnumUlkeler)("MACAO", result) returns True and sets result to
        ''' 1128. For an unknown name it returns False and leaves result as 0, which is TANIMSIZ, so
        ''' check the Boolean. It also accepts digit strings: "5" returns True with the undefined
        ''' value 5.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MACAO = 1128
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MACEDONIA = 1129
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MADAGASCAR = 1130
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MALAWI = 1131
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MALAYSIA = 1132
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MALDIVES = 1133
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MALI = 1134
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MALTA = 1135
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MARSHALL_ISLANDS = 1136
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MARTINIQUE = 1137
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MAURITANIA = 1138
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MAURITIUS = 1139
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MAYOTTE = 1140
        
        ''' <summary>
        ''' Boxed values compare by type as well as by number. snfEnumUlkeler.MEXICO boxed as Object
        ''' does not Equal a boxed Integer 1141, even though MEXICO is 1141.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MEXICO = 1141
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MICRONESIA = 1142
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MOLDOVA = 1143
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MONACO = 1144
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MONGOLIA = 1145
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MONTSERRAT = 1146
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MOROCCO = 1147
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MOZAMBIQUE = 1148
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MYANMAR = 1149
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NAMIBIA = 1150
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NAURU = 1151
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NEPAL = 1152
        
        ''' <summary>
        ''' NETHERLANDS (1153) is a name prefix of NETHERLANDS_ANTILLES (1154), just as NIGER (1158)
        ''' is of NIGERIA (1159). Telling such pairs apart needs a full-name match.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NETHERLANDS = 1153
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NETHERLANDS_ANTILLES = 1154
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NEW_CALEDONIA = 1155
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NEW_ZEALAND = 1156
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NICARAGUA = 1157
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NIGER = 1158
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NIGERIA = 1159
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NIUE = 1160
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NORFOLK_ISLAND = 1161
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NORTHERN_MARIANA_ISLANDS = 1162
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NORWAY = 1163
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OMAN = 1164
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PAKISTAN = 1165
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PALAU = 1166
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PALESTINIAN_TERRITORIES = 1167
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PANAMA = 1168
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PAPUA_NEW_GUINEA = 1169
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PARAGUAY = 1170
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PERU = 1171
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PHILIPPINES = 1172
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PITCAIRN = 1173
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        POLAND = 1174
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PORTUGAL = 1175
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PUERTO_RICO = 1176
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        QATAR = 1177
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        REPUBLIC_OF_KOSOVO = 1178
        
        ''' <summary>
        ''' Under String.CompareOrdinal, É (U+00C9) sorts above every ASCII letter. RÉUNION would
        ''' then move after RWANDA (1182) and before SAINT_HELENA (1183), instead of staying between
        ''' REPUBLIC_OF_KOSOVO and ROMANIA as declared.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RÉUNION = 1179
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ROMANIA = 1180
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RUSSIAN_FEDERATION = 1181
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RWANDA = 1182
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAINT_HELENA = 1183
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAINT_KITTS_AND_NEVIS = 1184
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAINT_LUCIA = 1185
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAINT_PIERRE_AND_MIQUELON = 1186
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAINT_VINCENT_AND_THE_GRENADINES = 1187
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAMOA = 1188
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAN_MARINO = 1189
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAO_TOME_AND_PRINCIPE = 1190
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SAUDI_ARABIA = 1191
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SENEGAL = 1192
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SERBIA_AND_MONTENEGRO = 1193
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SEYCHELLES = 1194
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SIERRA_LEONE = 1195
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SINGAPORE = 1196
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SLOVAKIA = 1197
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SLOVENIA = 1198
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SOLOMON_ISLANDS = 1199
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SOMALIA = 1200
        
        ''' <summary>
        ''' SOUTH_AFRICA (1201) and the next member (1202) follow the S order, while SOUTH_KOREA
        ''' sits at 1115. Selecting members whose names start with SOUTH_ returns 1115, 1201 and
        ''' 1202.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SOUTH_AFRICA = 1201
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SOUTH_GEORGIA_AND_THE_SOUTH_SANDWICH_ISLANDS = 1202
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SPAIN = 1203
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SRI_LANKA = 1204
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SUDAN = 1205
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SURINAME = 1206
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SVALBARD_AND_JAN_MAYEN = 1207
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SWAZILAND = 1208
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SWEDEN = 1209
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SWITZERLAND = 1210
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SYRIAN_ARAB_REPUBLIC = 1211
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TAIWAN = 1212
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TAJIKISTAN = 1213
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TANZANIA = 1214
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        THAILAND = 1215
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TIMOR_LESTE = 1216
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TOGO = 1217
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TOKELAU = 1218
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TONGA = 1219
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TRINIDAD_AND_TOBAGO = 1220
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TUNISIA = 1221
        
        ''' <summary>
        ''' TURKMENISTAN (1222) lies inside the alphabetical run, while TURKIYE takes 1001. A test
        ''' for value = 1001 picks out only TURKIYE, and a name search for "TURK" also finds this
        ''' member and TURKS_AND_CAICOS_ISLANDS (1223).
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TURKMENISTAN = 1222
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TURKS_AND_CAICOS_ISLANDS = 1223
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TUVALU = 1224
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UGANDA = 1225
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UKRAINE = 1226
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UNITED_ARAB_EMIRATES = 1227
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UNITED_KINGDOM = 1228
        
        ''' <summary>
        ''' UNITED_STATES (1229) is a name prefix of UNITED_STATES_MINOR_OUTLYING_ISLANDS (1230).
        ''' VIRGIN_ISLANDS_US (1238) is a separate value that shares no prefix with either.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UNITED_STATES = 1229
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UNITED_STATES_MINOR_OUTLYING_ISLANDS = 1230
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        URUGUAY = 1231
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UZBEKISTAN = 1232
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VANUATU = 1233
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VATICAN_CITY = 1234
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VENEZUELA = 1235
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VIET_NAM = 1236
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VIRGIN_ISLANDS_BRITISH = 1237
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        VIRGIN_ISLANDS_US = 1238
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        WALLIS_AND_FUTUNA = 1239
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        WESTERN_SAHARA = 1240
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        YEMEN = 1241
        
        ''' <summary>
        ''' IsDefined(GetType(snfEnumUlkeler), 1242) and 1243 are True, and 1244 is False. Every
        ''' Integer from 1 to 1000 is also undefined, since nothing lies between TANIMSIZ and
        ''' TURKIYE.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ZAMBIA = 1242
        
        ''' <summary>
        ''' 1243 is the highest value in the type. Code that walks the range from 1001 upward, or
        ''' sizes a lookup by value, has to move its upper bound if a member is ever added after
        ''' this one.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ZIMBABWE = 1243
    End Enum

End Namespace
