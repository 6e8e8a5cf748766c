' Stand-in for the rest of App.Strings.StringTable. The encoded string table and its decoder are not
' part of the sources, so nothing here decodes anything: DecodeAndCache stores the entry's own name
' ("GetString" & index) in its slot, and every other member the files call returns its own name as an
' opaque token. The tokens are distinct, so lookups whose both sides use the same member keep working.
Namespace App.Strings
Partial Friend Class StringTable
    Shared Sub New()
        Cache = New String(4134) {}
    End Sub
    Private Shared Function DecodeAndCache(index As Integer, start As Integer, length As Integer) As String
        Cache(index) = "GetString" & index
        Return Cache(index)
    End Function
    Public Shared Function CachedString1050() As String
        Return "CachedString1050"
    End Function
    Public Shared Function CachedString1051() As String
        Return "CachedString1051"
    End Function
    Public Shared Function CachedString1061() As String
        Return "CachedString1061"
    End Function
    Public Shared Function CachedString1062() As String
        Return "CachedString1062"
    End Function
    Public Shared Function CachedString1063() As String
        Return "CachedString1063"
    End Function
    Public Shared Function CachedString1064() As String
        Return "CachedString1064"
    End Function
    Public Shared Function CachedString1065() As String
        Return "CachedString1065"
    End Function
    Public Shared Function CachedString1066() As String
        Return "CachedString1066"
    End Function
    Public Shared Function CachedString1067() As String
        Return "CachedString1067"
    End Function
    Public Shared Function CachedString1068() As String
        Return "CachedString1068"
    End Function
    Public Shared Function CachedString1069() As String
        Return "CachedString1069"
    End Function
    Public Shared Function CachedString1070() As String
        Return "CachedString1070"
    End Function
    Public Shared Function CachedString1071() As String
        Return "CachedString1071"
    End Function
    Public Shared Function CachedString1072() As String
        Return "CachedString1072"
    End Function
    Public Shared Function CachedString1073() As String
        Return "CachedString1073"
    End Function
    Public Shared Function CachedString1074() As String
        Return "CachedString1074"
    End Function
    Public Shared Function CachedString1075() As String
        Return "CachedString1075"
    End Function
    Public Shared Function CachedString1076() As String
        Return "CachedString1076"
    End Function
    Public Shared Function CachedString1077() As String
        Return "CachedString1077"
    End Function
    Public Shared Function CachedString1078() As String
        Return "CachedString1078"
    End Function
    Public Shared Function CachedString1079() As String
        Return "CachedString1079"
    End Function
    Public Shared Function CachedString1080() As String
        Return "CachedString1080"
    End Function
    Public Shared Function CachedString1081() As String
        Return "CachedString1081"
    End Function
    Public Shared Function CachedString1082() As String
        Return "CachedString1082"
    End Function
    Public Shared Function CachedString1083() As String
        Return "CachedString1083"
    End Function
    Public Shared Function CachedString1084() As String
        Return "CachedString1084"
    End Function
    Public Shared Function CachedString1085() As String
        Return "CachedString1085"
    End Function
    Public Shared Function CachedString1086() As String
        Return "CachedString1086"
    End Function
    Public Shared Function CachedString1087() As String
        Return "CachedString1087"
    End Function
    Public Shared Function CachedString1088() As String
        Return "CachedString1088"
    End Function
    Public Shared Function CachedString1089() As String
        Return "CachedString1089"
    End Function
    Public Shared Function CachedString1090() As String
        Return "CachedString1090"
    End Function
    Public Shared Function CachedString1091() As String
        Return "CachedString1091"
    End Function
    Public Shared Function CachedString1092() As String
        Return "CachedString1092"
    End Function
    Public Shared Function CachedString1093() As String
        Return "CachedString1093"
    End Function
    Public Shared Function CachedString1094() As String
        Return "CachedString1094"
    End Function
    Public Shared Function CachedString1095() As String
        Return "CachedString1095"
    End Function
    Public Shared Function CachedString1096() As String
        Return "CachedString1096"
    End Function
    Public Shared Function CachedString1097() As String
        Return "CachedString1097"
    End Function
    Public Shared Function CachedString1098() As String
        Return "CachedString1098"
    End Function
    Public Shared Function CachedString1099() As String
        Return "CachedString1099"
    End Function
    Public Shared Function CachedString1100() As String
        Return "CachedString1100"
    End Function
    Public Shared Function CachedString1101() As String
        Return "CachedString1101"
    End Function
    Public Shared Function CachedString1102() As String
        Return "CachedString1102"
    End Function
    Public Shared Function CachedString1103() As String
        Return "CachedString1103"
    End Function
    Public Shared Function CachedString1104() As String
        Return "CachedString1104"
    End Function
    Public Shared Function CachedString1105() As String
        Return "CachedString1105"
    End Function
    Public Shared Function CachedString1106() As String
        Return "CachedString1106"
    End Function
    Public Shared Function CachedString1107() As String
        Return "CachedString1107"
    End Function
    Public Shared Function CachedString1108() As String
        Return "CachedString1108"
    End Function
    Public Shared Function CachedString1109() As String
        Return "CachedString1109"
    End Function
    Public Shared Function CachedString1110() As String
        Return "CachedString1110"
    End Function
    Public Shared Function CachedString1111() As String
        Return "CachedString1111"
    End Function
    Public Shared Function CachedString1112() As String
        Return "CachedString1112"
    End Function
    Public Shared Function CachedString1113() As String
        Return "CachedString1113"
    End Function
    Public Shared Function CachedString1114() As String
        Return "CachedString1114"
    End Function
    Public Shared Function CachedString1115() As String
        Return "CachedString1115"
    End Function
    Public Shared Function CachedString1116() As String
        Return "CachedString1116"
    End Function
    Public Shared Function CachedString1117() As String
        Return "CachedString1117"
    End Function
    Public Shared Function CachedString1118() As String
        Return "CachedString1118"
    End Function
    Public Shared Function CachedString1119() As String
        Return "CachedString1119"
    End Function
    Public Shared Function CachedString1120() As String
        Return "CachedString1120"
    End Function
    Public Shared Function CachedString1121() As String
        Return "CachedString1121"
    End Function
    Public Shared Function CachedString1122() As String
        Return "CachedString1122"
    End Function
    Public Shared Function CachedString1123() As String
        Return "CachedString1123"
    End Function
    Public Shared Function CachedString1124() As String
        Return "CachedString1124"
    End Function
    Public Shared Function CachedString1125() As String
        Return "CachedString1125"
    End Function
    Public Shared Function CachedString1126() As String
        Return "CachedString1126"
    End Function
    Public Shared Function CachedString1127() As String
        Return "CachedString1127"
    End Function
    Public Shared Function CachedString1128() As String
        Return "CachedString1128"
    End Function
    Public Shared Function CachedString1129() As String
        Return "CachedString1129"
    End Function
    Public Shared Function CachedString1130() As String
        Return "CachedString1130"
    End Function
    Public Shared Function CachedString1131() As String
        Return "CachedString1131"
    End Function
    Public Shared Function CachedString1132() As String
        Return "CachedString1132"
    End Function
    Public Shared Function CachedString1133() As String
        Return "CachedString1133"
    End Function
    Public Shared Function CachedString1134() As String
        Return "CachedString1134"
    End Function
    Public Shared Function CachedString1135() As String
        Return "CachedString1135"
    End Function
    Public Shared Function CachedString1136() As String
        Return "CachedString1136"
    End Function
    Public Shared Function CachedString1137() As String
        Return "CachedString1137"
    End Function
    Public Shared Function CachedString1138() As String
        Return "CachedString1138"
    End Function
    Public Shared Function CachedString1139() As String
        Return "CachedString1139"
    End Function
    Public Shared Function CachedString1140() As String
        Return "CachedString1140"
    End Function
    Public Shared Function CachedString1141() As String
        Return "CachedString1141"
    End Function
    Public Shared Function CachedString1142() As String
        Return "CachedString1142"
    End Function
    Public Shared Function CachedString1143() As String
        Return "CachedString1143"
    End Function
    Public Shared Function CachedString1144() As String
        Return "CachedString1144"
    End Function
    Public Shared Function CachedString1145() As String
        Return "CachedString1145"
    End Function
    Public Shared Function CachedString1146() As String
        Return "CachedString1146"
    End Function
    Public Shared Function CachedString1147() As String
        Return "CachedString1147"
    End Function
    Public Shared Function CachedString1148() As String
        Return "CachedString1148"
    End Function
    Public Shared Function CachedString1149() As String
        Return "CachedString1149"
    End Function
    Public Shared Function CachedString1150() As String
        Return "CachedString1150"
    End Function
    Public Shared Function CachedString1151() As String
        Return "CachedString1151"
    End Function
    Public Shared Function CachedString1152() As String
        Return "CachedString1152"
    End Function
    Public Shared Function CachedString1153() As String
        Return "CachedString1153"
    End Function
    Public Shared Function CachedString1154() As String
        Return "CachedString1154"
    End Function
    Public Shared Function CachedString1155() As String
        Return "CachedString1155"
    End Function
    Public Shared Function CachedString1156() As String
        Return "CachedString1156"
    End Function
    Public Shared Function CachedString1157() As String
        Return "CachedString1157"
    End Function
    Public Shared Function CachedString1158() As String
        Return "CachedString1158"
    End Function
    Public Shared Function CachedString1159() As String
        Return "CachedString1159"
    End Function
    Public Shared Function CachedString1160() As String
        Return "CachedString1160"
    End Function
    Public Shared Function CachedString1161() As String
        Return "CachedString1161"
    End Function
    Public Shared Function CachedString1162() As String
        Return "CachedString1162"
    End Function
    Public Shared Function CachedString1163() As String
        Return "CachedString1163"
    End Function
    Public Shared Function CachedString1164() As String
        Return "CachedString1164"
    End Function
    Public Shared Function CachedString1165() As String
        Return "CachedString1165"
    End Function
    Public Shared Function CachedString1166() As String
        Return "CachedString1166"
    End Function
    Public Shared Function CachedString1167() As String
        Return "CachedString1167"
    End Function
    Public Shared Function CachedString1168() As String
        Return "CachedString1168"
    End Function
    Public Shared Function CachedString1169() As String
        Return "CachedString1169"
    End Function
    Public Shared Function CachedString1170() As String
        Return "CachedString1170"
    End Function
    Public Shared Function CachedString1171() As String
        Return "CachedString1171"
    End Function
    Public Shared Function CachedString1172() As String
        Return "CachedString1172"
    End Function
    Public Shared Function CachedString1173() As String
        Return "CachedString1173"
    End Function
    Public Shared Function CachedString1174() As String
        Return "CachedString1174"
    End Function
    Public Shared Function CachedString1175() As String
        Return "CachedString1175"
    End Function
    Public Shared Function CachedString1176() As String
        Return "CachedString1176"
    End Function
    Public Shared Function CachedString1177() As String
        Return "CachedString1177"
    End Function
    Public Shared Function CachedString1178() As String
        Return "CachedString1178"
    End Function
    Public Shared Function CachedString1179() As String
        Return "CachedString1179"
    End Function
    Public Shared Function CachedString1180() As String
        Return "CachedString1180"
    End Function
    Public Shared Function CachedString1181() As String
        Return "CachedString1181"
    End Function
    Public Shared Function CachedString1182() As String
        Return "CachedString1182"
    End Function
    Public Shared Function CachedString1183() As String
        Return "CachedString1183"
    End Function
    Public Shared Function CachedString1184() As String
        Return "CachedString1184"
    End Function
    Public Shared Function CachedString1185() As String
        Return "CachedString1185"
    End Function
    Public Shared Function CachedString1186() As String
        Return "CachedString1186"
    End Function
    Public Shared Function CachedString1187() As String
        Return "CachedString1187"
    End Function
    Public Shared Function CachedString1188() As String
        Return "CachedString1188"
    End Function
    Public Shared Function CachedString1189() As String
        Return "CachedString1189"
    End Function
    Public Shared Function CachedString1190() As String
        Return "CachedString1190"
    End Function
    Public Shared Function CachedString1191() As String
        Return "CachedString1191"
    End Function
    Public Shared Function CachedString1192() As String
        Return "CachedString1192"
    End Function
    Public Shared Function CachedString1193() As String
        Return "CachedString1193"
    End Function
    Public Shared Function CachedString1194() As String
        Return "CachedString1194"
    End Function
    Public Shared Function CachedString1195() As String
        Return "CachedString1195"
    End Function
    Public Shared Function CachedString1196() As String
        Return "CachedString1196"
    End Function
    Public Shared Function CachedString1197() As String
        Return "CachedString1197"
    End Function
    Public Shared Function CachedString1198() As String
        Return "CachedString1198"
    End Function
    Public Shared Function CachedString1199() As String
        Return "CachedString1199"
    End Function
    Public Shared Function CachedString1200() As String
        Return "CachedString1200"
    End Function
    Public Shared Function CachedString1201() As String
        Return "CachedString1201"
    End Function
    Public Shared Function CachedString1202() As String
        Return "CachedString1202"
    End Function
    Public Shared Function CachedString1203() As String
        Return "CachedString1203"
    End Function
    Public Shared Function CachedString1204() As String
        Return "CachedString1204"
    End Function
    Public Shared Function CachedString1205() As String
        Return "CachedString1205"
    End Function
    Public Shared Function CachedString1206() As String
        Return "CachedString1206"
    End Function
    Public Shared Function CachedString1207() As String
        Return "CachedString1207"
    End Function
    Public Shared Function CachedString1208() As String
        Return "CachedString1208"
    End Function
    Public Shared Function CachedString1209() As String
        Return "CachedString1209"
    End Function
    Public Shared Function CachedString1210() As String
        Return "CachedString1210"
    End Function
    Public Shared Function CachedString1211() As String
        Return "CachedString1211"
    End Function
    Public Shared Function CachedString1228() As String
        Return "CachedString1228"
    End Function
    Public Shared Function CachedString1270() As String
        Return "CachedString1270"
    End Function
    Public Shared Function CachedString1284() As String
        Return "CachedString1284"
    End Function
    Public Shared Function CachedString1317() As String
        Return "CachedString1317"
    End Function
    Public Shared Function CachedString1333() As String
        Return "CachedString1333"
    End Function
    Public Shared Function CachedString1334() As String
        Return "CachedString1334"
    End Function
    Public Shared Function CachedString1344() As String
        Return "CachedString1344"
    End Function
    Public Shared Function CachedString1356() As String
        Return "CachedString1356"
    End Function
    Public Shared Function CachedString1360() As String
        Return "CachedString1360"
    End Function
    Public Shared Function CachedString1375() As String
        Return "CachedString1375"
    End Function
    Public Shared Function GetCachedString2065() As String
        Return "GetCachedString2065"
    End Function
    Public Shared Function GetCachedString2070() As String
        Return "GetCachedString2070"
    End Function
    Public Shared Function GetCachedString2177() As String
        Return "GetCachedString2177"
    End Function
    Public Shared Function GetCachedString2178() As String
        Return "GetCachedString2178"
    End Function
    Public Shared Function GetCachedString2179() As String
        Return "GetCachedString2179"
    End Function
    Public Shared Function GetCachedString2180() As String
        Return "GetCachedString2180"
    End Function
    Public Shared Function GetCachedString2181() As String
        Return "GetCachedString2181"
    End Function
    Public Shared Function GetCachedString2182() As String
        Return "GetCachedString2182"
    End Function
    Public Shared Function GetCachedString2183() As String
        Return "GetCachedString2183"
    End Function
    Public Shared Function GetCachedString2184() As String
        Return "GetCachedString2184"
    End Function
    Public Shared Function GetCachedString2185() As String
        Return "GetCachedString2185"
    End Function
    Public Shared Function GetCachedString2186() As String
        Return "GetCachedString2186"
    End Function
    Public Shared Function GetCachedString2187() As String
        Return "GetCachedString2187"
    End Function
    Public Shared Function GetCachedString2188() As String
        Return "GetCachedString2188"
    End Function
    Public Shared Function GetCachedString2189() As String
        Return "GetCachedString2189"
    End Function
    Public Shared Function GetCachedString2190() As String
        Return "GetCachedString2190"
    End Function
    Public Shared Function GetCachedString2191() As String
        Return "GetCachedString2191"
    End Function
    Public Shared Function GetCachedString2192() As String
        Return "GetCachedString2192"
    End Function
    Public Shared Function GetCachedString2193() As String
        Return "GetCachedString2193"
    End Function
    Public Shared Function GetCachedString2194() As String
        Return "GetCachedString2194"
    End Function
    Public Shared Function GetCachedString2195() As String
        Return "GetCachedString2195"
    End Function
    Public Shared Function GetCachedString2196() As String
        Return "GetCachedString2196"
    End Function
    Public Shared Function GetCachedString2197() As String
        Return "GetCachedString2197"
    End Function
    Public Shared Function GetCachedString2198() As String
        Return "GetCachedString2198"
    End Function
    Public Shared Function GetCachedString2199() As String
        Return "GetCachedString2199"
    End Function
    Public Shared Function GetCachedString2200() As String
        Return "GetCachedString2200"
    End Function
    Public Shared Function GetCachedString2201() As String
        Return "GetCachedString2201"
    End Function
    Public Shared Function GetCachedString2202() As String
        Return "GetCachedString2202"
    End Function
    Public Shared Function GetCachedString2203() As String
        Return "GetCachedString2203"
    End Function
    Public Shared Function GetCachedString2204() As String
        Return "GetCachedString2204"
    End Function
    Public Shared Function GetCachedString2205() As String
        Return "GetCachedString2205"
    End Function
    Public Shared Function GetCachedString2206() As String
        Return "GetCachedString2206"
    End Function
    Public Shared Function GetCachedString2207() As String
        Return "GetCachedString2207"
    End Function
    Public Shared Function GetCachedString2208() As String
        Return "GetCachedString2208"
    End Function
    Public Shared Function GetCachedString2209() As String
        Return "GetCachedString2209"
    End Function
    Public Shared Function GetCachedString2210() As String
        Return "GetCachedString2210"
    End Function
    Public Shared Function GetCachedString2211() As String
        Return "GetCachedString2211"
    End Function
    Public Shared Function GetCachedString2212() As String
        Return "GetCachedString2212"
    End Function
    Public Shared Function GetCachedString2213() As String
        Return "GetCachedString2213"
    End Function
    Public Shared Function GetCachedString2214() As String
        Return "GetCachedString2214"
    End Function
    Public Shared Function GetCachedString2215() As String
        Return "GetCachedString2215"
    End Function
    Public Shared Function GetCachedString2216() As String
        Return "GetCachedString2216"
    End Function
    Public Shared Function GetCachedString2217() As String
        Return "GetCachedString2217"
    End Function
    Public Shared Function GetCachedString2218() As String
        Return "GetCachedString2218"
    End Function
    Public Shared Function GetCachedString2219() As String
        Return "GetCachedString2219"
    End Function
    Public Shared Function GetCachedString2220() As String
        Return "GetCachedString2220"
    End Function
    Public Shared Function GetCachedString2221() As String
        Return "GetCachedString2221"
    End Function
    Public Shared Function GetCachedString2225() As String
        Return "GetCachedString2225"
    End Function
    Public Shared Function GetCachedString2226() As String
        Return "GetCachedString2226"
    End Function
    Public Shared Function GetCachedString2247() As String
        Return "GetCachedString2247"
    End Function
    Public Shared Function GetCachedString2248() As String
        Return "GetCachedString2248"
    End Function
    Public Shared Function GetCachedString2252() As String
        Return "GetCachedString2252"
    End Function
    Public Shared Function GetCachedString2254() As String
        Return "GetCachedString2254"
    End Function
    Public Shared Function GetCachedString2261() As String
        Return "GetCachedString2261"
    End Function
    Public Shared Function GetCachedString2262() As String
        Return "GetCachedString2262"
    End Function
    Public Shared Function GetCachedString2263() As String
        Return "GetCachedString2263"
    End Function
    Public Shared Function GetCachedString2264() As String
        Return "GetCachedString2264"
    End Function
    Public Shared Function GetCachedString2265() As String
        Return "GetCachedString2265"
    End Function
    Public Shared Function GetCachedString2266() As String
        Return "GetCachedString2266"
    End Function
    Public Shared Function GetCachedString2267() As String
        Return "GetCachedString2267"
    End Function
    Public Shared Function GetCachedString2268() As String
        Return "GetCachedString2268"
    End Function
    Public Shared Function GetCachedString2269() As String
        Return "GetCachedString2269"
    End Function
    Public Shared Function GetCachedString2270() As String
        Return "GetCachedString2270"
    End Function
    Public Shared Function GetCachedString2271() As String
        Return "GetCachedString2271"
    End Function
    Public Shared Function GetCachedString2272() As String
        Return "GetCachedString2272"
    End Function
    Public Shared Function GetCachedString2273() As String
        Return "GetCachedString2273"
    End Function
    Public Shared Function GetCachedString2274() As String
        Return "GetCachedString2274"
    End Function
    Public Shared Function GetCachedString2275() As String
        Return "GetCachedString2275"
    End Function
    Public Shared Function GetCachedString2276() As String
        Return "GetCachedString2276"
    End Function
    Public Shared Function GetCachedString2290() As String
        Return "GetCachedString2290"
    End Function
    Public Shared Function GetCachedString2293() As String
        Return "GetCachedString2293"
    End Function
    Public Shared Function GetCachedString2294() As String
        Return "GetCachedString2294"
    End Function
    Public Shared Function GetCachedString2295() As String
        Return "GetCachedString2295"
    End Function
    Public Shared Function GetCachedString2310() As String
        Return "GetCachedString2310"
    End Function
    Public Shared Function GetCachedString2312() As String
        Return "GetCachedString2312"
    End Function
    Public Shared Function GetCachedString2318() As String
        Return "GetCachedString2318"
    End Function
    Public Shared Function GetCachedString2323() As String
        Return "GetCachedString2323"
    End Function
    Public Shared Function GetCachedString2328() As String
        Return "GetCachedString2328"
    End Function
    Public Shared Function GetCachedString2329() As String
        Return "GetCachedString2329"
    End Function
    Public Shared Function GetCachedString2332() As String
        Return "GetCachedString2332"
    End Function
    Public Shared Function GetCachedString2333() As String
        Return "GetCachedString2333"
    End Function
    Public Shared Function GetCachedString2334() As String
        Return "GetCachedString2334"
    End Function
    Public Shared Function GetCachedString2336() As String
        Return "GetCachedString2336"
    End Function
    Public Shared Function GetCachedString2347() As String
        Return "GetCachedString2347"
    End Function
    Public Shared Function GetCachedString2348() As String
        Return "GetCachedString2348"
    End Function
    Public Shared Function GetCachedString2349() As String
        Return "GetCachedString2349"
    End Function
    Public Shared Function GetCachedString2350() As String
        Return "GetCachedString2350"
    End Function
    Public Shared Function GetCachedString2351() As String
        Return "GetCachedString2351"
    End Function
    Public Shared Function GetCachedString2352() As String
        Return "GetCachedString2352"
    End Function
    Public Shared Function GetCachedString2353() As String
        Return "GetCachedString2353"
    End Function
    Public Shared Function GetCachedString2354() As String
        Return "GetCachedString2354"
    End Function
    Public Shared Function GetCachedString2355() As String
        Return "GetCachedString2355"
    End Function
    Public Shared Function GetCachedString2356() As String
        Return "GetCachedString2356"
    End Function
    Public Shared Function GetCachedString2357() As String
        Return "GetCachedString2357"
    End Function
    Public Shared Function GetCachedString2358() As String
        Return "GetCachedString2358"
    End Function
    Public Shared Function GetCachedString2359() As String
        Return "GetCachedString2359"
    End Function
    Public Shared Function GetCachedString2360() As String
        Return "GetCachedString2360"
    End Function
    Public Shared Function GetCachedString2361() As String
        Return "GetCachedString2361"
    End Function
    Public Shared Function GetCachedString2362() As String
        Return "GetCachedString2362"
    End Function
    Public Shared Function GetCachedString2363() As String
        Return "GetCachedString2363"
    End Function
    Public Shared Function GetCachedString2364() As String
        Return "GetCachedString2364"
    End Function
    Public Shared Function GetCachedString2365() As String
        Return "GetCachedString2365"
    End Function
    Public Shared Function GetCachedString2366() As String
        Return "GetCachedString2366"
    End Function
    Public Shared Function GetCachedString2367() As String
        Return "GetCachedString2367"
    End Function
    Public Shared Function GetCachedString2368() As String
        Return "GetCachedString2368"
    End Function
    Public Shared Function GetCachedString2369() As String
        Return "GetCachedString2369"
    End Function
    Public Shared Function GetCachedString2370() As String
        Return "GetCachedString2370"
    End Function
    Public Shared Function GetCachedString2371() As String
        Return "GetCachedString2371"
    End Function
    Public Shared Function GetCachedString2372() As String
        Return "GetCachedString2372"
    End Function
    Public Shared Function GetCachedString2373() As String
        Return "GetCachedString2373"
    End Function
    Public Shared Function GetCachedString2374() As String
        Return "GetCachedString2374"
    End Function
    Public Shared Function GetCachedString2375() As String
        Return "GetCachedString2375"
    End Function
    Public Shared Function GetCachedString2376() As String
        Return "GetCachedString2376"
    End Function
    Public Shared Function GetCachedString2377() As String
        Return "GetCachedString2377"
    End Function
    Public Shared Function GetCachedString2378() As String
        Return "GetCachedString2378"
    End Function
    Public Shared Function GetCachedString2379() As String
        Return "GetCachedString2379"
    End Function
    Public Shared Function GetCachedString2380() As String
        Return "GetCachedString2380"
    End Function
    Public Shared Function GetCachedString2381() As String
        Return "GetCachedString2381"
    End Function
    Public Shared Function GetCachedString2382() As String
        Return "GetCachedString2382"
    End Function
    Public Shared Function GetCachedString2383() As String
        Return "GetCachedString2383"
    End Function
    Public Shared Function GetCachedString2384() As String
        Return "GetCachedString2384"
    End Function
    Public Shared Function GetCachedString2385() As String
        Return "GetCachedString2385"
    End Function
    Public Shared Function GetCachedString2386() As String
        Return "GetCachedString2386"
    End Function
    Public Shared Function GetCachedString2387() As String
        Return "GetCachedString2387"
    End Function
    Public Shared Function GetCachedString2388() As String
        Return "GetCachedString2388"
    End Function
    Public Shared Function GetCachedString2389() As String
        Return "GetCachedString2389"
    End Function
    Public Shared Function GetCachedString2390() As String
        Return "GetCachedString2390"
    End Function
    Public Shared Function GetCachedString2391() As String
        Return "GetCachedString2391"
    End Function
    Public Shared Function GetCachedString2392() As String
        Return "GetCachedString2392"
    End Function
    Public Shared Function GetCachedString2393() As String
        Return "GetCachedString2393"
    End Function
    Public Shared Function GetCachedString2394() As String
        Return "GetCachedString2394"
    End Function
    Public Shared Function GetCachedString2395() As String
        Return "GetCachedString2395"
    End Function
    Public Shared Function GetCachedString2396() As String
        Return "GetCachedString2396"
    End Function
    Public Shared Function GetCachedString2397() As String
        Return "GetCachedString2397"
    End Function
    Public Shared Function GetCachedString2398() As String
        Return "GetCachedString2398"
    End Function
    Public Shared Function GetCachedString2473() As String
        Return "GetCachedString2473"
    End Function
    Public Shared Function GetCachedString2535() As String
        Return "GetCachedString2535"
    End Function
    Public Shared Function GetCachedString2542() As String
        Return "GetCachedString2542"
    End Function
    Public Shared Function GetCachedString2543() As String
        Return "GetCachedString2543"
    End Function
    Public Shared Function GetCachedString2657() As String
        Return "GetCachedString2657"
    End Function
    Public Shared Function GetCachedString3048() As String
        Return "GetCachedString3048"
    End Function
    Public Shared Function GetCachedString3049() As String
        Return "GetCachedString3049"
    End Function
    Public Shared Function GetCachedString3050() As String
        Return "GetCachedString3050"
    End Function
    Public Shared Function GetCachedString3051() As String
        Return "GetCachedString3051"
    End Function
    Public Shared Function GetCachedString3052() As String
        Return "GetCachedString3052"
    End Function
    Public Shared Function GetCachedString3053() As String
        Return "GetCachedString3053"
    End Function
    Public Shared Function GetCachedString3054() As String
        Return "GetCachedString3054"
    End Function
    Public Shared Function GetCachedString3055() As String
        Return "GetCachedString3055"
    End Function
    Public Shared Function GetCachedString3056() As String
        Return "GetCachedString3056"
    End Function
    Public Shared Function GetCachedString3057() As String
        Return "GetCachedString3057"
    End Function
    Public Shared Function GetCachedString3213() As String
        Return "GetCachedString3213"
    End Function
    Public Shared Function GetCachedString3214() As String
        Return "GetCachedString3214"
    End Function
    Public Shared Function GetCachedString3215() As String
        Return "GetCachedString3215"
    End Function
    Public Shared Function GetCachedString3216() As String
        Return "GetCachedString3216"
    End Function
    Public Shared Function GetCachedString3217() As String
        Return "GetCachedString3217"
    End Function
    Public Shared Function GetCachedString3218() As String
        Return "GetCachedString3218"
    End Function
    Public Shared Function GetCachedString3219() As String
        Return "GetCachedString3219"
    End Function
    Public Shared Function GetCachedString3220() As String
        Return "GetCachedString3220"
    End Function
    Public Shared Function GetCachedString3221() As String
        Return "GetCachedString3221"
    End Function
    Public Shared Function GetCachedString3222() As String
        Return "GetCachedString3222"
    End Function
    Public Shared Function GetCachedString3223() As String
        Return "GetCachedString3223"
    End Function
    Public Shared Function GetCachedString3224() As String
        Return "GetCachedString3224"
    End Function
    Public Shared Function GetCachedString3225() As String
        Return "GetCachedString3225"
    End Function
    Public Shared Function GetCachedString3226() As String
        Return "GetCachedString3226"
    End Function
    Public Shared Function GetCachedString3227() As String
        Return "GetCachedString3227"
    End Function
    Public Shared Function GetCachedString3228() As String
        Return "GetCachedString3228"
    End Function
    Public Shared Function GetCachedString3229() As String
        Return "GetCachedString3229"
    End Function
    Public Shared Function GetCachedString3230() As String
        Return "GetCachedString3230"
    End Function
    Public Shared Function GetCachedString3231() As String
        Return "GetCachedString3231"
    End Function
    Public Shared Function GetCachedString3232() As String
        Return "GetCachedString3232"
    End Function
    Public Shared Function GetCachedString3254() As String
        Return "GetCachedString3254"
    End Function
    Public Shared Function GetCachedString3255() As String
        Return "GetCachedString3255"
    End Function
    Public Shared Function GetCachedString3256() As String
        Return "GetCachedString3256"
    End Function
    Public Shared Function GetCachedString3257() As String
        Return "GetCachedString3257"
    End Function
    Public Shared Function GetCachedString3258() As String
        Return "GetCachedString3258"
    End Function
    Public Shared Function GetCachedString3259() As String
        Return "GetCachedString3259"
    End Function
    Public Shared Function GetCachedString3260() As String
        Return "GetCachedString3260"
    End Function
    Public Shared Function GetCachedString3261() As String
        Return "GetCachedString3261"
    End Function
    Public Shared Function GetCachedString3262() As String
        Return "GetCachedString3262"
    End Function
    Public Shared Function GetCachedString3263() As String
        Return "GetCachedString3263"
    End Function
    Public Shared Function GetCachedString3264() As String
        Return "GetCachedString3264"
    End Function
    Public Shared Function GetCachedString3265() As String
        Return "GetCachedString3265"
    End Function
    Public Shared Function GetCachedString3266() As String
        Return "GetCachedString3266"
    End Function
    Public Shared Function GetCachedString3267() As String
        Return "GetCachedString3267"
    End Function
    Public Shared Function GetCachedString3268() As String
        Return "GetCachedString3268"
    End Function
    Public Shared Function GetCachedString3269() As String
        Return "GetCachedString3269"
    End Function
    Public Shared Function GetCachedString3270() As String
        Return "GetCachedString3270"
    End Function
    Public Shared Function GetCachedString3271() As String
        Return "GetCachedString3271"
    End Function
    Public Shared Function GetCachedString3272() As String
        Return "GetCachedString3272"
    End Function
    Public Shared Function GetCachedString3273() As String
        Return "GetCachedString3273"
    End Function
    Public Shared Function GetCachedString3274() As String
        Return "GetCachedString3274"
    End Function
    Public Shared Function GetCachedString3275() As String
        Return "GetCachedString3275"
    End Function
    Public Shared Function GetCachedString3276() As String
        Return "GetCachedString3276"
    End Function
    Public Shared Function GetCachedString3277() As String
        Return "GetCachedString3277"
    End Function
    Public Shared Function GetCachedString3278() As String
        Return "GetCachedString3278"
    End Function
    Public Shared Function GetCachedString3279() As String
        Return "GetCachedString3279"
    End Function
    Public Shared Function GetCachedString3280() As String
        Return "GetCachedString3280"
    End Function
    Public Shared Function GetCachedString3281() As String
        Return "GetCachedString3281"
    End Function
    Public Shared Function GetCachedString3282() As String
        Return "GetCachedString3282"
    End Function
    Public Shared Function GetCachedString3283() As String
        Return "GetCachedString3283"
    End Function
    Public Shared Function GetCachedString3284() As String
        Return "GetCachedString3284"
    End Function
    Public Shared Function GetCachedString3285() As String
        Return "GetCachedString3285"
    End Function
    Public Shared Function GetCachedString3286() As String
        Return "GetCachedString3286"
    End Function
    Public Shared Function GetCachedString3287() As String
        Return "GetCachedString3287"
    End Function
    Public Shared Function GetCachedString3288() As String
        Return "GetCachedString3288"
    End Function
    Public Shared Function GetCachedString3289() As String
        Return "GetCachedString3289"
    End Function
    Public Shared Function GetCachedString3290() As String
        Return "GetCachedString3290"
    End Function
    Public Shared Function GetCachedString3291() As String
        Return "GetCachedString3291"
    End Function
    Public Shared Function GetCachedString3292() As String
        Return "GetCachedString3292"
    End Function
    Public Shared Function GetCachedString3293() As String
        Return "GetCachedString3293"
    End Function
    Public Shared Function GetCachedString3294() As String
        Return "GetCachedString3294"
    End Function
    Public Shared Function GetCachedString3295() As String
        Return "GetCachedString3295"
    End Function
    Public Shared Function GetCachedString3296() As String
        Return "GetCachedString3296"
    End Function
    Public Shared Function GetCachedString3297() As String
        Return "GetCachedString3297"
    End Function
    Public Shared Function GetCachedString3298() As String
        Return "GetCachedString3298"
    End Function
    Public Shared Function GetCachedString3299() As String
        Return "GetCachedString3299"
    End Function
    Public Shared Function GetCachedString3300() As String
        Return "GetCachedString3300"
    End Function
    Public Shared Function GetCachedString3301() As String
        Return "GetCachedString3301"
    End Function
    Public Shared Function GetCachedString3302() As String
        Return "GetCachedString3302"
    End Function
    Public Shared Function GetCachedString3303() As String
        Return "GetCachedString3303"
    End Function
    Public Shared Function GetCachedString3304() As String
        Return "GetCachedString3304"
    End Function
    Public Shared Function GetCachedString3305() As String
        Return "GetCachedString3305"
    End Function
    Public Shared Function GetCachedString3306() As String
        Return "GetCachedString3306"
    End Function
    Public Shared Function GetCachedString3307() As String
        Return "GetCachedString3307"
    End Function
    Public Shared Function GetCachedString3308() As String
        Return "GetCachedString3308"
    End Function
    Public Shared Function GetCachedString3309() As String
        Return "GetCachedString3309"
    End Function
    Public Shared Function GetCachedString3310() As String
        Return "GetCachedString3310"
    End Function
    Public Shared Function GetCachedString3311() As String
        Return "GetCachedString3311"
    End Function
    Public Shared Function GetCachedString3312() As String
        Return "GetCachedString3312"
    End Function
    Public Shared Function GetCachedString3313() As String
        Return "GetCachedString3313"
    End Function
    Public Shared Function GetCachedString3314() As String
        Return "GetCachedString3314"
    End Function
    Public Shared Function GetCachedString3315() As String
        Return "GetCachedString3315"
    End Function
    Public Shared Function GetCachedString3316() As String
        Return "GetCachedString3316"
    End Function
    Public Shared Function GetCachedString3317() As String
        Return "GetCachedString3317"
    End Function
    Public Shared Function GetCachedString3318() As String
        Return "GetCachedString3318"
    End Function
    Public Shared Function GetCachedString3319() As String
        Return "GetCachedString3319"
    End Function
    Public Shared Function GetCachedString3320() As String
        Return "GetCachedString3320"
    End Function
    Public Shared Function GetCachedString3321() As String
        Return "GetCachedString3321"
    End Function
    Public Shared Function GetCachedString3322() As String
        Return "GetCachedString3322"
    End Function
    Public Shared Function GetCachedString3323() As String
        Return "GetCachedString3323"
    End Function
    Public Shared Function GetCachedString3324() As String
        Return "GetCachedString3324"
    End Function
    Public Shared Function GetCachedString3325() As String
        Return "GetCachedString3325"
    End Function
    Public Shared Function GetCachedString3326() As String
        Return "GetCachedString3326"
    End Function
    Public Shared Function GetCachedString3327() As String
        Return "GetCachedString3327"
    End Function
    Public Shared Function GetCachedString3328() As String
        Return "GetCachedString3328"
    End Function
    Public Shared Function GetCachedString3329() As String
        Return "GetCachedString3329"
    End Function
    Public Shared Function GetCachedString3330() As String
        Return "GetCachedString3330"
    End Function
    Public Shared Function GetCachedString3331() As String
        Return "GetCachedString3331"
    End Function
    Public Shared Function GetCachedString3332() As String
        Return "GetCachedString3332"
    End Function
    Public Shared Function GetCachedString3333() As String
        Return "GetCachedString3333"
    End Function
    Public Shared Function GetCachedString3334() As String
        Return "GetCachedString3334"
    End Function
    Public Shared Function GetCachedString3335() As String
        Return "GetCachedString3335"
    End Function
    Public Shared Function GetCachedString3336() As String
        Return "GetCachedString3336"
    End Function
    Public Shared Function GetCachedString3337() As String
        Return "GetCachedString3337"
    End Function
    Public Shared Function GetCachedString3338() As String
        Return "GetCachedString3338"
    End Function
    Public Shared Function GetCachedString3339() As String
        Return "GetCachedString3339"
    End Function
    Public Shared Function GetCachedString3340() As String
        Return "GetCachedString3340"
    End Function
    Public Shared Function GetCachedString3341() As String
        Return "GetCachedString3341"
    End Function
    Public Shared Function GetCachedString3342() As String
        Return "GetCachedString3342"
    End Function
    Public Shared Function GetCachedString3343() As String
        Return "GetCachedString3343"
    End Function
    Public Shared Function GetCachedString3344() As String
        Return "GetCachedString3344"
    End Function
    Public Shared Function GetCachedString3345() As String
        Return "GetCachedString3345"
    End Function
    Public Shared Function GetCachedString3346() As String
        Return "GetCachedString3346"
    End Function
    Public Shared Function GetCachedString3347() As String
        Return "GetCachedString3347"
    End Function
    Public Shared Function GetCachedString3348() As String
        Return "GetCachedString3348"
    End Function
    Public Shared Function GetCachedString3349() As String
        Return "GetCachedString3349"
    End Function
    Public Shared Function GetCachedString3350() As String
        Return "GetCachedString3350"
    End Function
    Public Shared Function GetCachedString3351() As String
        Return "GetCachedString3351"
    End Function
    Public Shared Function GetCachedString3352() As String
        Return "GetCachedString3352"
    End Function
    Public Shared Function GetCachedString3353() As String
        Return "GetCachedString3353"
    End Function
    Public Shared Function GetCachedString3354() As String
        Return "GetCachedString3354"
    End Function
    Public Shared Function GetCachedString3355() As String
        Return "GetCachedString3355"
    End Function
    Public Shared Function GetCachedString3356() As String
        Return "GetCachedString3356"
    End Function
    Public Shared Function GetCachedString3357() As String
        Return "GetCachedString3357"
    End Function
    Public Shared Function GetCachedString3358() As String
        Return "GetCachedString3358"
    End Function
    Public Shared Function GetCachedString3359() As String
        Return "GetCachedString3359"
    End Function
    Public Shared Function GetCachedString3360() As String
        Return "GetCachedString3360"
    End Function
    Public Shared Function GetCachedString3361() As String
        Return "GetCachedString3361"
    End Function
    Public Shared Function GetCachedString3362() As String
        Return "GetCachedString3362"
    End Function
    Public Shared Function GetCachedString3363() As String
        Return "GetCachedString3363"
    End Function
    Public Shared Function GetCachedString3364() As String
        Return "GetCachedString3364"
    End Function
    Public Shared Function GetCachedString3365() As String
        Return "GetCachedString3365"
    End Function
    Public Shared Function GetCachedString3366() As String
        Return "GetCachedString3366"
    End Function
    Public Shared Function GetCachedString3367() As String
        Return "GetCachedString3367"
    End Function
    Public Shared Function GetCachedString3368() As String
        Return "GetCachedString3368"
    End Function
    Public Shared Function GetCachedString3369() As String
        Return "GetCachedString3369"
    End Function
    Public Shared Function GetCachedString3370() As String
        Return "GetCachedString3370"
    End Function
    Public Shared Function GetCachedString3371() As String
        Return "GetCachedString3371"
    End Function
    Public Shared Function GetCachedString3372() As String
        Return "GetCachedString3372"
    End Function
    Public Shared Function GetCachedString3373() As String
        Return "GetCachedString3373"
    End Function
    Public Shared Function GetCachedString3374() As String
        Return "GetCachedString3374"
    End Function
    Public Shared Function GetCachedString3375() As String
        Return "GetCachedString3375"
    End Function
    Public Shared Function GetCachedString3376() As String
        Return "GetCachedString3376"
    End Function
    Public Shared Function GetCachedString3377() As String
        Return "GetCachedString3377"
    End Function
    Public Shared Function GetCachedString3378() As String
        Return "GetCachedString3378"
    End Function
    Public Shared Function GetCachedText355() As String
        Return "GetCachedText355"
    End Function
    Public Shared Function GetCachedText363() As String
        Return "GetCachedText363"
    End Function
    Public Shared Function GetCachedText366() As String
        Return "GetCachedText366"
    End Function
    Public Shared Function GetCachedText385() As String
        Return "GetCachedText385"
    End Function
    Public Shared Function GetCachedText390() As String
        Return "GetCachedText390"
    End Function
    Public Shared Function GetCachedText395() As String
        Return "GetCachedText395"
    End Function
    Public Shared Function GetCachedText398() As String
        Return "GetCachedText398"
    End Function
    Public Shared Function GetCachedText406() As String
        Return "GetCachedText406"
    End Function
    Public Shared Function GetCachedText409() As String
        Return "GetCachedText409"
    End Function
    Public Shared Function GetCachedText431() As String
        Return "GetCachedText431"
    End Function
    Public Shared Function GetCachedText433() As String
        Return "GetCachedText433"
    End Function
    Public Shared Function GetCachedText434() As String
        Return "GetCachedText434"
    End Function
    Public Shared Function GetCachedText442() As String
        Return "GetCachedText442"
    End Function
    Public Shared Function GetCachedText458() As String
        Return "GetCachedText458"
    End Function
    Public Shared Function GetCachedText474() As String
        Return "GetCachedText474"
    End Function
    Public Shared Function GetCachedText482() As String
        Return "GetCachedText482"
    End Function
    Public Shared Function GetCachedText490() As String
        Return "GetCachedText490"
    End Function
    Public Shared Function GetCachedText505() As String
        Return "GetCachedText505"
    End Function
    Public Shared Function GetCachedText518() As String
        Return "GetCachedText518"
    End Function
    Public Shared Function GetCachedText522() As String
        Return "GetCachedText522"
    End Function
    Public Shared Function GetCachedText528() As String
        Return "GetCachedText528"
    End Function
    Public Shared Function GetCachedText541() As String
        Return "GetCachedText541"
    End Function
    Public Shared Function GetCachedText544() As String
        Return "GetCachedText544"
    End Function
    Public Shared Function GetCachedText592() As String
        Return "GetCachedText592"
    End Function
    Public Shared Function GetCachedText594() As String
        Return "GetCachedText594"
    End Function
    Public Shared Function GetCachedText599() As String
        Return "GetCachedText599"
    End Function
    Public Shared Function GetCachedText600() As String
        Return "GetCachedText600"
    End Function
    Public Shared Function GetCachedText601() As String
        Return "GetCachedText601"
    End Function
    Public Shared Function GetCachedText602() As String
        Return "GetCachedText602"
    End Function
    Public Shared Function GetCachedText605() As String
        Return "GetCachedText605"
    End Function
    Public Shared Function GetCachedText606() As String
        Return "GetCachedText606"
    End Function
    Public Shared Function GetCachedText616() As String
        Return "GetCachedText616"
    End Function
    Public Shared Function GetCachedText624() As String
        Return "GetCachedText624"
    End Function
    Public Shared Function GetCachedText625() As String
        Return "GetCachedText625"
    End Function
    Public Shared Function GetCachedText626() As String
        Return "GetCachedText626"
    End Function
    Public Shared Function GetCachedText629() As String
        Return "GetCachedText629"
    End Function
    Public Shared Function GetCachedText630() As String
        Return "GetCachedText630"
    End Function
    Public Shared Function GetCachedText631() As String
        Return "GetCachedText631"
    End Function
    Public Shared Function GetCachedText632() As String
        Return "GetCachedText632"
    End Function
    Public Shared Function GetCachedText633() As String
        Return "GetCachedText633"
    End Function
    Public Shared Function GetCachedText634() As String
        Return "GetCachedText634"
    End Function
    Public Shared Function GetCachedText640() As String
        Return "GetCachedText640"
    End Function
    Public Shared Function GetCachedText641() As String
        Return "GetCachedText641"
    End Function
    Public Shared Function GetCachedText644() As String
        Return "GetCachedText644"
    End Function
    Public Shared Function GetCachedText649() As String
        Return "GetCachedText649"
    End Function
    Public Shared Function GetCachedText657() As String
        Return "GetCachedText657"
    End Function
    Public Shared Function GetCachedText669() As String
        Return "GetCachedText669"
    End Function
    Public Shared Function GetString0() As String
        Return "GetString0"
    End Function
    Public Shared Function GetString1() As String
        Return "GetString1"
    End Function
    Public Shared Function GetString2() As String
        Return "GetString2"
    End Function
    Public Shared Function GetString3() As String
        Return "GetString3"
    End Function
    Public Shared Function GetString4() As String
        Return "GetString4"
    End Function
    Public Shared Function GetString5() As String
        Return "GetString5"
    End Function
    Public Shared Function GetString6() As String
        Return "GetString6"
    End Function
    Public Shared Function GetString7() As String
        Return "GetString7"
    End Function
    Public Shared Function GetString8() As String
        Return "GetString8"
    End Function
    Public Shared Function GetString9() As String
        Return "GetString9"
    End Function
    Public Shared Function GetString10() As String
        Return "GetString10"
    End Function
    Public Shared Function GetString11() As String
        Return "GetString11"
    End Function
    Public Shared Function GetString12() As String
        Return "GetString12"
    End Function
    Public Shared Function GetString13() As String
        Return "GetString13"
    End Function
    Public Shared Function GetString14() As String
        Return "GetString14"
    End Function
    Public Shared Function GetString15() As String
        Return "GetString15"
    End Function
    Public Shared Function GetString16() As String
        Return "GetString16"
    End Function
    Public Shared Function GetString17() As String
        Return "GetString17"
    End Function
    Public Shared Function GetString18() As String
        Return "GetString18"
    End Function
    Public Shared Function GetString19() As String
        Return "GetString19"
    End Function
    Public Shared Function GetString20() As String
        Return "GetString20"
    End Function
    Public Shared Function GetString21() As String
        Return "GetString21"
    End Function
    Public Shared Function GetString22() As String
        Return "GetString22"
    End Function
    Public Shared Function GetString23() As String
        Return "GetString23"
    End Function
    Public Shared Function GetString24() As String
        Return "GetString24"
    End Function
    Public Shared Function GetString25() As String
        Return "GetString25"
    End Function
    Public Shared Function GetString26() As String
        Return "GetString26"
    End Function
    Public Shared Function GetString27() As String
        Return "GetString27"
    End Function
    Public Shared Function GetString28() As String
        Return "GetString28"
    End Function
    Public Shared Function GetString29() As String
        Return "GetString29"
    End Function
    Public Shared Function GetString30() As String
        Return "GetString30"
    End Function
    Public Shared Function GetString31() As String
        Return "GetString31"
    End Function
    Public Shared Function GetString32() As String
        Return "GetString32"
    End Function
    Public Shared Function GetString33() As String
        Return "GetString33"
    End Function
    Public Shared Function GetString34() As String
        Return "GetString34"
    End Function
    Public Shared Function GetString35() As String
        Return "GetString35"
    End Function
    Public Shared Function GetString36() As String
        Return "GetString36"
    End Function
    Public Shared Function GetString37() As String
        Return "GetString37"
    End Function
    Public Shared Function GetString38() As String
        Return "GetString38"
    End Function
    Public Shared Function GetString39() As String
        Return "GetString39"
    End Function
    Public Shared Function GetString40() As String
        Return "GetString40"
    End Function
    Public Shared Function GetString41() As String
        Return "GetString41"
    End Function
    Public Shared Function GetString42() As String
        Return "GetString42"
    End Function
    Public Shared Function GetString43() As String
        Return "GetString43"
    End Function
    Public Shared Function GetString44() As String
        Return "GetString44"
    End Function
    Public Shared Function GetString45() As String
        Return "GetString45"
    End Function
    Public Shared Function GetString46() As String
        Return "GetString46"
    End Function
    Public Shared Function GetString47() As String
        Return "GetString47"
    End Function
    Public Shared Function GetString48() As String
        Return "GetString48"
    End Function
    Public Shared Function GetString49() As String
        Return "GetString49"
    End Function
    Public Shared Function GetString50() As String
        Return "GetString50"
    End Function
    Public Shared Function GetString51() As String
        Return "GetString51"
    End Function
    Public Shared Function GetString52() As String
        Return "GetString52"
    End Function
    Public Shared Function GetString53() As String
        Return "GetString53"
    End Function
    Public Shared Function GetString54() As String
        Return "GetString54"
    End Function
    Public Shared Function GetString55() As String
        Return "GetString55"
    End Function
    Public Shared Function GetString56() As String
        Return "GetString56"
    End Function
    Public Shared Function GetString57() As String
        Return "GetString57"
    End Function
    Public Shared Function GetString58() As String
        Return "GetString58"
    End Function
    Public Shared Function GetString59() As String
        Return "GetString59"
    End Function
    Public Shared Function GetString62() As String
        Return "GetString62"
    End Function
    Public Shared Function GetString63() As String
        Return "GetString63"
    End Function
    Public Shared Function GetString64() As String
        Return "GetString64"
    End Function
    Public Shared Function GetString65() As String
        Return "GetString65"
    End Function
    Public Shared Function GetString66() As String
        Return "GetString66"
    End Function
    Public Shared Function GetString67() As String
        Return "GetString67"
    End Function
    Public Shared Function GetString68() As String
        Return "GetString68"
    End Function
    Public Shared Function GetString69() As String
        Return "GetString69"
    End Function
    Public Shared Function GetString70() As String
        Return "GetString70"
    End Function
    Public Shared Function GetString71() As String
        Return "GetString71"
    End Function
    Public Shared Function GetString72() As String
        Return "GetString72"
    End Function
    Public Shared Function GetString73() As String
        Return "GetString73"
    End Function
    Public Shared Function GetString74() As String
        Return "GetString74"
    End Function
    Public Shared Function GetString75() As String
        Return "GetString75"
    End Function
    Public Shared Function GetString76() As String
        Return "GetString76"
    End Function
    Public Shared Function GetString77() As String
        Return "GetString77"
    End Function
    Public Shared Function GetString78() As String
        Return "GetString78"
    End Function
    Public Shared Function GetString79() As String
        Return "GetString79"
    End Function
    Public Shared Function GetString80() As String
        Return "GetString80"
    End Function
    Public Shared Function GetString82() As String
        Return "GetString82"
    End Function
    Public Shared Function GetString87() As String
        Return "GetString87"
    End Function
    Public Shared Function GetString88() As String
        Return "GetString88"
    End Function
    Public Shared Function GetString89() As String
        Return "GetString89"
    End Function
    Public Shared Function GetString90() As String
        Return "GetString90"
    End Function
    Public Shared Function GetString91() As String
        Return "GetString91"
    End Function
    Public Shared Function GetString92() As String
        Return "GetString92"
    End Function
    Public Shared Function GetString93() As String
        Return "GetString93"
    End Function
    Public Shared Function GetString95() As String
        Return "GetString95"
    End Function
    Public Shared Function GetString96() As String
        Return "GetString96"
    End Function
    Public Shared Function GetString98() As String
        Return "GetString98"
    End Function
    Public Shared Function GetString99() As String
        Return "GetString99"
    End Function
    Public Shared Function GetString108() As String
        Return "GetString108"
    End Function
    Public Shared Function GetString109() As String
        Return "GetString109"
    End Function
    Public Shared Function GetString110() As String
        Return "GetString110"
    End Function
    Public Shared Function GetString112() As String
        Return "GetString112"
    End Function
    Public Shared Function GetString113() As String
        Return "GetString113"
    End Function
    Public Shared Function GetString114() As String
        Return "GetString114"
    End Function
    Public Shared Function GetString115() As String
        Return "GetString115"
    End Function
    Public Shared Function GetString116() As String
        Return "GetString116"
    End Function
    Public Shared Function GetString117() As String
        Return "GetString117"
    End Function
    Public Shared Function GetString118() As String
        Return "GetString118"
    End Function
    Public Shared Function GetString120() As String
        Return "GetString120"
    End Function
    Public Shared Function GetString121() As String
        Return "GetString121"
    End Function
    Public Shared Function GetString122() As String
        Return "GetString122"
    End Function
    Public Shared Function GetString123() As String
        Return "GetString123"
    End Function
    Public Shared Function GetString124() As String
        Return "GetString124"
    End Function
    Public Shared Function GetString125() As String
        Return "GetString125"
    End Function
    Public Shared Function GetString126() As String
        Return "GetString126"
    End Function
    Public Shared Function GetString127() As String
        Return "GetString127"
    End Function
    Public Shared Function GetString128() As String
        Return "GetString128"
    End Function
    Public Shared Function GetString129() As String
        Return "GetString129"
    End Function
    Public Shared Function GetString130() As String
        Return "GetString130"
    End Function
    Public Shared Function GetString131() As String
        Return "GetString131"
    End Function
    Public Shared Function GetString132() As String
        Return "GetString132"
    End Function
    Public Shared Function GetString133() As String
        Return "GetString133"
    End Function
    Public Shared Function GetString134() As String
        Return "GetString134"
    End Function
    Public Shared Function GetString135() As String
        Return "GetString135"
    End Function
    Public Shared Function GetString136() As String
        Return "GetString136"
    End Function
    Public Shared Function GetString137() As String
        Return "GetString137"
    End Function
    Public Shared Function GetString138() As String
        Return "GetString138"
    End Function
    Public Shared Function GetString139() As String
        Return "GetString139"
    End Function
    Public Shared Function GetString140() As String
        Return "GetString140"
    End Function
    Public Shared Function GetString141() As String
        Return "GetString141"
    End Function
    Public Shared Function GetString142() As String
        Return "GetString142"
    End Function
    Public Shared Function GetString143() As String
        Return "GetString143"
    End Function
    Public Shared Function GetString144() As String
        Return "GetString144"
    End Function
    Public Shared Function GetString145() As String
        Return "GetString145"
    End Function
    Public Shared Function GetString146() As String
        Return "GetString146"
    End Function
    Public Shared Function GetString147() As String
        Return "GetString147"
    End Function
    Public Shared Function GetString148() As String
        Return "GetString148"
    End Function
    Public Shared Function GetString149() As String
        Return "GetString149"
    End Function
    Public Shared Function GetString150() As String
        Return "GetString150"
    End Function
    Public Shared Function GetString152() As String
        Return "GetString152"
    End Function
    Public Shared Function GetString153() As String
        Return "GetString153"
    End Function
    Public Shared Function GetString154() As String
        Return "GetString154"
    End Function
    Public Shared Function GetString155() As String
        Return "GetString155"
    End Function
    Public Shared Function GetString160() As String
        Return "GetString160"
    End Function
    Public Shared Function GetString161() As String
        Return "GetString161"
    End Function
    Public Shared Function GetString164() As String
        Return "GetString164"
    End Function
    Public Shared Function GetString165() As String
        Return "GetString165"
    End Function
    Public Shared Function GetString167() As String
        Return "GetString167"
    End Function
    Public Shared Function GetString169() As String
        Return "GetString169"
    End Function
    Public Shared Function GetString170() As String
        Return "GetString170"
    End Function
    Public Shared Function GetString171() As String
        Return "GetString171"
    End Function
    Public Shared Function GetString173() As String
        Return "GetString173"
    End Function
    Public Shared Function GetString174() As String
        Return "GetString174"
    End Function
    Public Shared Function GetString175() As String
        Return "GetString175"
    End Function
    Public Shared Function GetString176() As String
        Return "GetString176"
    End Function
    Public Shared Function GetString177() As String
        Return "GetString177"
    End Function
    Public Shared Function GetString179() As String
        Return "GetString179"
    End Function
    Public Shared Function GetString180() As String
        Return "GetString180"
    End Function
    Public Shared Function GetString181() As String
        Return "GetString181"
    End Function
    Public Shared Function GetString182() As String
        Return "GetString182"
    End Function
    Public Shared Function GetString183() As String
        Return "GetString183"
    End Function
    Public Shared Function GetString184() As String
        Return "GetString184"
    End Function
    Public Shared Function GetString185() As String
        Return "GetString185"
    End Function
    Public Shared Function GetString186() As String
        Return "GetString186"
    End Function
    Public Shared Function GetString187() As String
        Return "GetString187"
    End Function
    Public Shared Function GetString188() As String
        Return "GetString188"
    End Function
    Public Shared Function GetString189() As String
        Return "GetString189"
    End Function
    Public Shared Function GetString190() As String
        Return "GetString190"
    End Function
    Public Shared Function GetString191() As String
        Return "GetString191"
    End Function
    Public Shared Function GetString192() As String
        Return "GetString192"
    End Function
    Public Shared Function GetString193() As String
        Return "GetString193"
    End Function
    Public Shared Function GetString194() As String
        Return "GetString194"
    End Function
    Public Shared Function GetString195() As String
        Return "GetString195"
    End Function
    Public Shared Function GetString196() As String
        Return "GetString196"
    End Function
    Public Shared Function GetString197() As String
        Return "GetString197"
    End Function
    Public Shared Function GetString198() As String
        Return "GetString198"
    End Function
    Public Shared Function GetString199() As String
        Return "GetString199"
    End Function
    Public Shared Function GetString200() As String
        Return "GetString200"
    End Function
    Public Shared Function GetString201() As String
        Return "GetString201"
    End Function
    Public Shared Function GetString202() As String
        Return "GetString202"
    End Function
    Public Shared Function GetString203() As String
        Return "GetString203"
    End Function
    Public Shared Function GetString204() As String
        Return "GetString204"
    End Function
    Public Shared Function GetString205() As String
        Return "GetString205"
    End Function
    Public Shared Function GetString206() As String
        Return "GetString206"
    End Function
    Public Shared Function GetString207() As String
        Return "GetString207"
    End Function
    Public Shared Function GetString208() As String
        Return "GetString208"
    End Function
    Public Shared Function GetString209() As String
        Return "GetString209"
    End Function
    Public Shared Function GetString210() As String
        Return "GetString210"
    End Function
    Public Shared Function GetString211() As String
        Return "GetString211"
    End Function
    Public Shared Function GetString212() As String
        Return "GetString212"
    End Function
    Public Shared Function GetString213() As String
        Return "GetString213"
    End Function
    Public Shared Function GetString214() As String
        Return "GetString214"
    End Function
    Public Shared Function GetString215() As String
        Return "GetString215"
    End Function
    Public Shared Function GetString216() As String
        Return "GetString216"
    End Function
    Public Shared Function GetString217() As String
        Return "GetString217"
    End Function
    Public Shared Function GetString218() As String
        Return "GetString218"
    End Function
    Public Shared Function GetString219() As String
        Return "GetString219"
    End Function
    Public Shared Function GetString220() As String
        Return "GetString220"
    End Function
    Public Shared Function GetString221() As String
        Return "GetString221"
    End Function
    Public Shared Function GetString222() As String
        Return "GetString222"
    End Function
    Public Shared Function GetString223() As String
        Return "GetString223"
    End Function
    Public Shared Function GetString224() As String
        Return "GetString224"
    End Function
    Public Shared Function GetString225() As String
        Return "GetString225"
    End Function
    Public Shared Function GetString226() As String
        Return "GetString226"
    End Function
    Public Shared Function GetString227() As String
        Return "GetString227"
    End Function
    Public Shared Function GetString228() As String
        Return "GetString228"
    End Function
    Public Shared Function GetString229() As String
        Return "GetString229"
    End Function
    Public Shared Function GetString230() As String
        Return "GetString230"
    End Function
    Public Shared Function GetString231() As String
        Return "GetString231"
    End Function
    Public Shared Function GetString232() As String
        Return "GetString232"
    End Function
    Public Shared Function GetString233() As String
        Return "GetString233"
    End Function
    Public Shared Function GetString234() As String
        Return "GetString234"
    End Function
    Public Shared Function GetString235() As String
        Return "GetString235"
    End Function
    Public Shared Function GetString236() As String
        Return "GetString236"
    End Function
    Public Shared Function GetString237() As String
        Return "GetString237"
    End Function
    Public Shared Function GetString238() As String
        Return "GetString238"
    End Function
    Public Shared Function GetString239() As String
        Return "GetString239"
    End Function
    Public Shared Function GetString240() As String
        Return "GetString240"
    End Function
    Public Shared Function GetString241() As String
        Return "GetString241"
    End Function
    Public Shared Function GetString242() As String
        Return "GetString242"
    End Function
    Public Shared Function GetString243() As String
        Return "GetString243"
    End Function
    Public Shared Function GetString246() As String
        Return "GetString246"
    End Function
    Public Shared Function GetString247() As String
        Return "GetString247"
    End Function
    Public Shared Function GetString248() As String
        Return "GetString248"
    End Function
    Public Shared Function GetString249() As String
        Return "GetString249"
    End Function
    Public Shared Function GetString253() As String
        Return "GetString253"
    End Function
    Public Shared Function GetString254() As String
        Return "GetString254"
    End Function
    Public Shared Function GetString255() As String
        Return "GetString255"
    End Function
    Public Shared Function GetString256() As String
        Return "GetString256"
    End Function
    Public Shared Function GetString257() As String
        Return "GetString257"
    End Function
    Public Shared Function GetString258() As String
        Return "GetString258"
    End Function
    Public Shared Function GetString259() As String
        Return "GetString259"
    End Function
    Public Shared Function GetString260() As String
        Return "GetString260"
    End Function
    Public Shared Function GetString261() As String
        Return "GetString261"
    End Function
    Public Shared Function GetString262() As String
        Return "GetString262"
    End Function
    Public Shared Function GetString263() As String
        Return "GetString263"
    End Function
    Public Shared Function GetString264() As String
        Return "GetString264"
    End Function
    Public Shared Function GetString265() As String
        Return "GetString265"
    End Function
    Public Shared Function GetString266() As String
        Return "GetString266"
    End Function
    Public Shared Function GetString267() As String
        Return "GetString267"
    End Function
    Public Shared Function GetString268() As String
        Return "GetString268"
    End Function
    Public Shared Function GetString269() As String
        Return "GetString269"
    End Function
    Public Shared Function GetString270() As String
        Return "GetString270"
    End Function
    Public Shared Function GetString271() As String
        Return "GetString271"
    End Function
    Public Shared Function GetString272() As String
        Return "GetString272"
    End Function
    Public Shared Function GetString273() As String
        Return "GetString273"
    End Function
    Public Shared Function GetString274() As String
        Return "GetString274"
    End Function
    Public Shared Function GetString275() As String
        Return "GetString275"
    End Function
    Public Shared Function GetString276() As String
        Return "GetString276"
    End Function
    Public Shared Function GetString277() As String
        Return "GetString277"
    End Function
    Public Shared Function GetString278() As String
        Return "GetString278"
    End Function
    Public Shared Function GetString279() As String
        Return "GetString279"
    End Function
    Public Shared Function GetString280() As String
        Return "GetString280"
    End Function
    Public Shared Function GetString281() As String
        Return "GetString281"
    End Function
    Public Shared Function GetString282() As String
        Return "GetString282"
    End Function
    Public Shared Function GetString283() As String
        Return "GetString283"
    End Function
    Public Shared Function GetString284() As String
        Return "GetString284"
    End Function
    Public Shared Function GetString285() As String
        Return "GetString285"
    End Function
    Public Shared Function GetString286() As String
        Return "GetString286"
    End Function
    Public Shared Function GetString287() As String
        Return "GetString287"
    End Function
    Public Shared Function GetString288() As String
        Return "GetString288"
    End Function
    Public Shared Function GetString289() As String
        Return "GetString289"
    End Function
    Public Shared Function GetString290() As String
        Return "GetString290"
    End Function
    Public Shared Function GetString291() As String
        Return "GetString291"
    End Function
    Public Shared Function GetString292() As String
        Return "GetString292"
    End Function
    Public Shared Function GetString293() As String
        Return "GetString293"
    End Function
    Public Shared Function GetString294() As String
        Return "GetString294"
    End Function
    Public Shared Function GetString295() As String
        Return "GetString295"
    End Function
    Public Shared Function GetString296() As String
        Return "GetString296"
    End Function
    Public Shared Function GetString297() As String
        Return "GetString297"
    End Function
    Public Shared Function GetString305() As String
        Return "GetString305"
    End Function
    Public Shared Function GetString306() As String
        Return "GetString306"
    End Function
    Public Shared Function GetString307() As String
        Return "GetString307"
    End Function
    Public Shared Function GetString311() As String
        Return "GetString311"
    End Function
    Public Shared Function GetString316() As String
        Return "GetString316"
    End Function
    Public Shared Function GetString320() As String
        Return "GetString320"
    End Function
    Public Shared Function GetString332() As String
        Return "GetString332"
    End Function
    Public Shared Function GetString333() As String
        Return "GetString333"
    End Function
    Public Shared Function GetString335() As String
        Return "GetString335"
    End Function
    Public Shared Function GetString336() As String
        Return "GetString336"
    End Function
    Public Shared Function GetString344() As String
        Return "GetString344"
    End Function
    Public Shared Function GetString345() As String
        Return "GetString345"
    End Function
    Public Shared Function GetString347() As String
        Return "GetString347"
    End Function
    Public Shared Function GetString349() As String
        Return "GetString349"
    End Function
    Public Shared Function GetString703() As String
        Return "GetString703"
    End Function
    Public Shared Function GetString707() As String
        Return "GetString707"
    End Function
    Public Shared Function GetString712() As String
        Return "GetString712"
    End Function
    Public Shared Function GetString720() As String
        Return "GetString720"
    End Function
    Public Shared Function GetString725() As String
        Return "GetString725"
    End Function
    Public Shared Function GetString733() As String
        Return "GetString733"
    End Function
    Public Shared Function GetString763() As String
        Return "GetString763"
    End Function
    Public Shared Function GetString764() As String
        Return "GetString764"
    End Function
    Public Shared Function GetString766() As String
        Return "GetString766"
    End Function
    Public Shared Function GetString768() As String
        Return "GetString768"
    End Function
    Public Shared Function GetString771() As String
        Return "GetString771"
    End Function
    Public Shared Function GetString775() As String
        Return "GetString775"
    End Function
    Public Shared Function GetString805() As String
        Return "GetString805"
    End Function
    Public Shared Function GetString807() As String
        Return "GetString807"
    End Function
    Public Shared Function GetString813() As String
        Return "GetString813"
    End Function
    Public Shared Function GetString814() As String
        Return "GetString814"
    End Function
    Public Shared Function GetString843() As String
        Return "GetString843"
    End Function
    Public Shared Function GetString859() As String
        Return "GetString859"
    End Function
    Public Shared Function GetString860() As String
        Return "GetString860"
    End Function
    Public Shared Function GetString864() As String
        Return "GetString864"
    End Function
    Public Shared Function GetString873() As String
        Return "GetString873"
    End Function
    Public Shared Function GetString874() As String
        Return "GetString874"
    End Function
    Public Shared Function GetString875() As String
        Return "GetString875"
    End Function
    Public Shared Function GetString876() As String
        Return "GetString876"
    End Function
    Public Shared Function GetString878() As String
        Return "GetString878"
    End Function
    Public Shared Function GetString899() As String
        Return "GetString899"
    End Function
    Public Shared Function GetString900() As String
        Return "GetString900"
    End Function
    Public Shared Function GetString902() As String
        Return "GetString902"
    End Function
    Public Shared Function GetString905() As String
        Return "GetString905"
    End Function
    Public Shared Function GetString906() As String
        Return "GetString906"
    End Function
    Public Shared Function GetString907() As String
        Return "GetString907"
    End Function
    Public Shared Function GetString909() As String
        Return "GetString909"
    End Function
    Public Shared Function GetString911() As String
        Return "GetString911"
    End Function
    Public Shared Function GetString913() As String
        Return "GetString913"
    End Function
    Public Shared Function GetString934() As String
        Return "GetString934"
    End Function
    Public Shared Function GetString935() As String
        Return "GetString935"
    End Function
    Public Shared Function GetString936() As String
        Return "GetString936"
    End Function
    Public Shared Function GetString946() As String
        Return "GetString946"
    End Function
    Public Shared Function GetString951() As String
        Return "GetString951"
    End Function
    Public Shared Function GetString1006() As String
        Return "GetString1006"
    End Function
    Public Shared Function GetString1007() As String
        Return "GetString1007"
    End Function
    Public Shared Function GetString1009() As String
        Return "GetString1009"
    End Function
    Public Shared Function GetString1012() As String
        Return "GetString1012"
    End Function
    Public Shared Function GetString1018() As String
        Return "GetString1018"
    End Function
    Public Shared Function GetString1019() As String
        Return "GetString1019"
    End Function
    Public Shared Function GetString1020() As String
        Return "GetString1020"
    End Function
    Public Shared Function GetString1021() As String
        Return "GetString1021"
    End Function
    Public Shared Function GetString1022() As String
        Return "GetString1022"
    End Function
    Public Shared Function GetString1023() As String
        Return "GetString1023"
    End Function
    Public Shared Function GetString1024() As String
        Return "GetString1024"
    End Function
    Public Shared Function GetString1025() As String
        Return "GetString1025"
    End Function
    Public Shared Function GetString1026() As String
        Return "GetString1026"
    End Function
    Public Shared Function GetString1027() As String
        Return "GetString1027"
    End Function
    Public Shared Function GetString1028() As String
        Return "GetString1028"
    End Function
    Public Shared Function GetString1029() As String
        Return "GetString1029"
    End Function
    Public Shared Function GetString1030() As String
        Return "GetString1030"
    End Function
    Public Shared Function GetString1031() As String
        Return "GetString1031"
    End Function
    Public Shared Function GetString1032() As String
        Return "GetString1032"
    End Function
    Public Shared Function GetString1034() As String
        Return "GetString1034"
    End Function
    Public Shared Function GetString1035() As String
        Return "GetString1035"
    End Function
    Public Shared Function GetString1036() As String
        Return "GetString1036"
    End Function
    Public Shared Function GetString1037() As String
        Return "GetString1037"
    End Function
    Public Shared Function GetString1038() As String
        Return "GetString1038"
    End Function
    Public Shared Function GetString1043() As String
        Return "GetString1043"
    End Function
    Public Shared Function GetString1044() As String
        Return "GetString1044"
    End Function
    Public Shared Function GetString1045() As String
        Return "GetString1045"
    End Function
    Public Shared Function GetString1384() As String
        Return "GetString1384"
    End Function
    Public Shared Function GetString1388() As String
        Return "GetString1388"
    End Function
    Public Shared Function GetString1408() As String
        Return "GetString1408"
    End Function
    Public Shared Function GetString1411() As String
        Return "GetString1411"
    End Function
    Public Shared Function GetString1415() As String
        Return "GetString1415"
    End Function
    Public Shared Function GetString1422() As String
        Return "GetString1422"
    End Function
    Public Shared Function GetString1423() As String
        Return "GetString1423"
    End Function
    Public Shared Function GetString1424() As String
        Return "GetString1424"
    End Function
    Public Shared Function GetString1425() As String
        Return "GetString1425"
    End Function
    Public Shared Function GetString1426() As String
        Return "GetString1426"
    End Function
    Public Shared Function GetString1427() As String
        Return "GetString1427"
    End Function
    Public Shared Function GetString1428() As String
        Return "GetString1428"
    End Function
    Public Shared Function GetString1429() As String
        Return "GetString1429"
    End Function
    Public Shared Function GetString1430() As String
        Return "GetString1430"
    End Function
    Public Shared Function GetString1431() As String
        Return "GetString1431"
    End Function
    Public Shared Function GetString1432() As String
        Return "GetString1432"
    End Function
    Public Shared Function GetString1433() As String
        Return "GetString1433"
    End Function
    Public Shared Function GetString1434() As String
        Return "GetString1434"
    End Function
    Public Shared Function GetString1435() As String
        Return "GetString1435"
    End Function
    Public Shared Function GetString1439() As String
        Return "GetString1439"
    End Function
    Public Shared Function GetString1441() As String
        Return "GetString1441"
    End Function
    Public Shared Function GetString1442() As String
        Return "GetString1442"
    End Function
    Public Shared Function GetString1443() As String
        Return "GetString1443"
    End Function
    Public Shared Function GetString1460() As String
        Return "GetString1460"
    End Function
    Public Shared Function GetString1461() As String
        Return "GetString1461"
    End Function
    Public Shared Function GetString1462() As String
        Return "GetString1462"
    End Function
    Public Shared Function GetString1463() As String
        Return "GetString1463"
    End Function
    Public Shared Function GetString1464() As String
        Return "GetString1464"
    End Function
    Public Shared Function GetString1465() As String
        Return "GetString1465"
    End Function
    Public Shared Function GetString1466() As String
        Return "GetString1466"
    End Function
    Public Shared Function GetString1467() As String
        Return "GetString1467"
    End Function
    Public Shared Function GetString1468() As String
        Return "GetString1468"
    End Function
    Public Shared Function GetString1469() As String
        Return "GetString1469"
    End Function
    Public Shared Function GetString1470() As String
        Return "GetString1470"
    End Function
    Public Shared Function GetString1471() As String
        Return "GetString1471"
    End Function
    Public Shared Function GetString1475() As String
        Return "GetString1475"
    End Function
    Public Shared Function GetString1481() As String
        Return "GetString1481"
    End Function
    Public Shared Function GetString1484() As String
        Return "GetString1484"
    End Function
    Public Shared Function GetString1485() As String
        Return "GetString1485"
    End Function
    Public Shared Function GetString1488() As String
        Return "GetString1488"
    End Function
    Public Shared Function GetString1490() As String
        Return "GetString1490"
    End Function
    Public Shared Function GetString1492() As String
        Return "GetString1492"
    End Function
    Public Shared Function GetString1501() As String
        Return "GetString1501"
    End Function
    Public Shared Function GetString1503() As String
        Return "GetString1503"
    End Function
    Public Shared Function GetString1505() As String
        Return "GetString1505"
    End Function
    Public Shared Function GetString1506() As String
        Return "GetString1506"
    End Function
    Public Shared Function GetString1507() As String
        Return "GetString1507"
    End Function
    Public Shared Function GetString1508() As String
        Return "GetString1508"
    End Function
    Public Shared Function GetString1513() As String
        Return "GetString1513"
    End Function
    Public Shared Function GetString1514() As String
        Return "GetString1514"
    End Function
    Public Shared Function GetString1515() As String
        Return "GetString1515"
    End Function
    Public Shared Function GetString1516() As String
        Return "GetString1516"
    End Function
    Public Shared Function GetString1517() As String
        Return "GetString1517"
    End Function
    Public Shared Function GetString1518() As String
        Return "GetString1518"
    End Function
    Public Shared Function GetString1519() As String
        Return "GetString1519"
    End Function
    Public Shared Function GetString1521() As String
        Return "GetString1521"
    End Function
    Public Shared Function GetString1523() As String
        Return "GetString1523"
    End Function
    Public Shared Function GetString1525() As String
        Return "GetString1525"
    End Function
    Public Shared Function GetString1526() As String
        Return "GetString1526"
    End Function
    Public Shared Function GetString1528() As String
        Return "GetString1528"
    End Function
    Public Shared Function GetString1529() As String
        Return "GetString1529"
    End Function
    Public Shared Function GetString1530() As String
        Return "GetString1530"
    End Function
    Public Shared Function GetString1531() As String
        Return "GetString1531"
    End Function
    Public Shared Function GetString1533() As String
        Return "GetString1533"
    End Function
    Public Shared Function GetString1534() As String
        Return "GetString1534"
    End Function
    Public Shared Function GetString1535() As String
        Return "GetString1535"
    End Function
    Public Shared Function GetString1537() As String
        Return "GetString1537"
    End Function
    Public Shared Function GetString1538() As String
        Return "GetString1538"
    End Function
    Public Shared Function GetString1539() As String
        Return "GetString1539"
    End Function
    Public Shared Function GetString1540() As String
        Return "GetString1540"
    End Function
    Public Shared Function GetString1541() As String
        Return "GetString1541"
    End Function
    Public Shared Function GetString1542() As String
        Return "GetString1542"
    End Function
    Public Shared Function GetString1543() As String
        Return "GetString1543"
    End Function
    Public Shared Function GetString1544() As String
        Return "GetString1544"
    End Function
    Public Shared Function GetString1545() As String
        Return "GetString1545"
    End Function
    Public Shared Function GetString1546() As String
        Return "GetString1546"
    End Function
    Public Shared Function GetString1547() As String
        Return "GetString1547"
    End Function
    Public Shared Function GetString1548() As String
        Return "GetString1548"
    End Function
    Public Shared Function GetString1549() As String
        Return "GetString1549"
    End Function
    Public Shared Function GetString1550() As String
        Return "GetString1550"
    End Function
    Public Shared Function GetString1551() As String
        Return "GetString1551"
    End Function
    Public Shared Function GetString1552() As String
        Return "GetString1552"
    End Function
    Public Shared Function GetString1553() As String
        Return "GetString1553"
    End Function
    Public Shared Function GetString1554() As String
        Return "GetString1554"
    End Function
    Public Shared Function GetString1555() As String
        Return "GetString1555"
    End Function
    Public Shared Function GetString1556() As String
        Return "GetString1556"
    End Function
    Public Shared Function GetString1557() As String
        Return "GetString1557"
    End Function
    Public Shared Function GetString1558() As String
        Return "GetString1558"
    End Function
    Public Shared Function GetString1559() As String
        Return "GetString1559"
    End Function
    Public Shared Function GetString1560() As String
        Return "GetString1560"
    End Function
    Public Shared Function GetString1561() As String
        Return "GetString1561"
    End Function
    Public Shared Function GetString1562() As String
        Return "GetString1562"
    End Function
    Public Shared Function GetString1563() As String
        Return "GetString1563"
    End Function
    Public Shared Function GetString1564() As String
        Return "GetString1564"
    End Function
    Public Shared Function GetString1565() As String
        Return "GetString1565"
    End Function
    Public Shared Function GetString1566() As String
        Return "GetString1566"
    End Function
    Public Shared Function GetString1567() As String
        Return "GetString1567"
    End Function
    Public Shared Function GetString1568() As String
        Return "GetString1568"
    End Function
    Public Shared Function GetString1569() As String
        Return "GetString1569"
    End Function
    Public Shared Function GetString1570() As String
        Return "GetString1570"
    End Function
    Public Shared Function GetString1571() As String
        Return "GetString1571"
    End Function
    Public Shared Function GetString1572() As String
        Return "GetString1572"
    End Function
    Public Shared Function GetString1573() As String
        Return "GetString1573"
    End Function
    Public Shared Function GetString1574() As String
        Return "GetString1574"
    End Function
    Public Shared Function GetString1575() As String
        Return "GetString1575"
    End Function
    Public Shared Function GetString1576() As String
        Return "GetString1576"
    End Function
    Public Shared Function GetString1577() As String
        Return "GetString1577"
    End Function
    Public Shared Function GetString1578() As String
        Return "GetString1578"
    End Function
    Public Shared Function GetString1579() As String
        Return "GetString1579"
    End Function
    Public Shared Function GetString1580() As String
        Return "GetString1580"
    End Function
    Public Shared Function GetString1581() As String
        Return "GetString1581"
    End Function
    Public Shared Function GetString1582() As String
        Return "GetString1582"
    End Function
    Public Shared Function GetString1583() As String
        Return "GetString1583"
    End Function
    Public Shared Function GetString1584() As String
        Return "GetString1584"
    End Function
    Public Shared Function GetString1585() As String
        Return "GetString1585"
    End Function
    Public Shared Function GetString1586() As String
        Return "GetString1586"
    End Function
    Public Shared Function GetString1587() As String
        Return "GetString1587"
    End Function
    Public Shared Function GetString1588() As String
        Return "GetString1588"
    End Function
    Public Shared Function GetString1589() As String
        Return "GetString1589"
    End Function
    Public Shared Function GetString1590() As String
        Return "GetString1590"
    End Function
    Public Shared Function GetString1591() As String
        Return "GetString1591"
    End Function
    Public Shared Function GetString1592() As String
        Return "GetString1592"
    End Function
    Public Shared Function GetString1593() As String
        Return "GetString1593"
    End Function
    Public Shared Function GetString1594() As String
        Return "GetString1594"
    End Function
    Public Shared Function GetString1595() As String
        Return "GetString1595"
    End Function
    Public Shared Function GetString1596() As String
        Return "GetString1596"
    End Function
    Public Shared Function GetString1597() As String
        Return "GetString1597"
    End Function
    Public Shared Function GetString1598() As String
        Return "GetString1598"
    End Function
    Public Shared Function GetString1599() As String
        Return "GetString1599"
    End Function
    Public Shared Function GetString1600() As String
        Return "GetString1600"
    End Function
    Public Shared Function GetString1601() As String
        Return "GetString1601"
    End Function
    Public Shared Function GetString1602() As String
        Return "GetString1602"
    End Function
    Public Shared Function GetString1603() As String
        Return "GetString1603"
    End Function
    Public Shared Function GetString1604() As String
        Return "GetString1604"
    End Function
    Public Shared Function GetString1605() As String
        Return "GetString1605"
    End Function
    Public Shared Function GetString1606() As String
        Return "GetString1606"
    End Function
    Public Shared Function GetString1607() As String
        Return "GetString1607"
    End Function
    Public Shared Function GetString1608() As String
        Return "GetString1608"
    End Function
    Public Shared Function GetString1609() As String
        Return "GetString1609"
    End Function
    Public Shared Function GetString1610() As String
        Return "GetString1610"
    End Function
    Public Shared Function GetString1611() As String
        Return "GetString1611"
    End Function
    Public Shared Function GetString1612() As String
        Return "GetString1612"
    End Function
    Public Shared Function GetString1613() As String
        Return "GetString1613"
    End Function
    Public Shared Function GetString1614() As String
        Return "GetString1614"
    End Function
    Public Shared Function GetString1615() As String
        Return "GetString1615"
    End Function
    Public Shared Function GetString1616() As String
        Return "GetString1616"
    End Function
    Public Shared Function GetString1617() As String
        Return "GetString1617"
    End Function
    Public Shared Function GetString1618() As String
        Return "GetString1618"
    End Function
    Public Shared Function GetString1619() As String
        Return "GetString1619"
    End Function
    Public Shared Function GetString1620() As String
        Return "GetString1620"
    End Function
    Public Shared Function GetString1621() As String
        Return "GetString1621"
    End Function
    Public Shared Function GetString1622() As String
        Return "GetString1622"
    End Function
    Public Shared Function GetString1623() As String
        Return "GetString1623"
    End Function
    Public Shared Function GetString1624() As String
        Return "GetString1624"
    End Function
    Public Shared Function GetString1625() As String
        Return "GetString1625"
    End Function
    Public Shared Function GetString1626() As String
        Return "GetString1626"
    End Function
    Public Shared Function GetString1627() As String
        Return "GetString1627"
    End Function
    Public Shared Function GetString1628() As String
        Return "GetString1628"
    End Function
    Public Shared Function GetString1629() As String
        Return "GetString1629"
    End Function
    Public Shared Function GetString1630() As String
        Return "GetString1630"
    End Function
    Public Shared Function GetString1631() As String
        Return "GetString1631"
    End Function
    Public Shared Function GetString1632() As String
        Return "GetString1632"
    End Function
    Public Shared Function GetString1633() As String
        Return "GetString1633"
    End Function
    Public Shared Function GetString1634() As String
        Return "GetString1634"
    End Function
    Public Shared Function GetString1635() As String
        Return "GetString1635"
    End Function
    Public Shared Function GetString1636() As String
        Return "GetString1636"
    End Function
    Public Shared Function GetString1637() As String
        Return "GetString1637"
    End Function
    Public Shared Function GetString1638() As String
        Return "GetString1638"
    End Function
    Public Shared Function GetString1639() As String
        Return "GetString1639"
    End Function
    Public Shared Function GetString1640() As String
        Return "GetString1640"
    End Function
    Public Shared Function GetString1641() As String
        Return "GetString1641"
    End Function
    Public Shared Function GetString1642() As String
        Return "GetString1642"
    End Function
    Public Shared Function GetString1643() As String
        Return "GetString1643"
    End Function
    Public Shared Function GetString1644() As String
        Return "GetString1644"
    End Function
    Public Shared Function GetString1645() As String
        Return "GetString1645"
    End Function
    Public Shared Function GetString1646() As String
        Return "GetString1646"
    End Function
    Public Shared Function GetString1647() As String
        Return "GetString1647"
    End Function
    Public Shared Function GetString1648() As String
        Return "GetString1648"
    End Function
    Public Shared Function GetString1649() As String
        Return "GetString1649"
    End Function
    Public Shared Function GetString1650() As String
        Return "GetString1650"
    End Function
    Public Shared Function GetString1651() As String
        Return "GetString1651"
    End Function
    Public Shared Function GetString1652() As String
        Return "GetString1652"
    End Function
    Public Shared Function GetString1653() As String
        Return "GetString1653"
    End Function
    Public Shared Function GetString1654() As String
        Return "GetString1654"
    End Function
    Public Shared Function GetString1655() As String
        Return "GetString1655"
    End Function
    Public Shared Function GetString1656() As String
        Return "GetString1656"
    End Function
    Public Shared Function GetString1657() As String
        Return "GetString1657"
    End Function
    Public Shared Function GetString1658() As String
        Return "GetString1658"
    End Function
    Public Shared Function GetString1659() As String
        Return "GetString1659"
    End Function
    Public Shared Function GetString1661() As String
        Return "GetString1661"
    End Function
    Public Shared Function GetString1662() As String
        Return "GetString1662"
    End Function
    Public Shared Function GetString1665() As String
        Return "GetString1665"
    End Function
    Public Shared Function GetString1670() As String
        Return "GetString1670"
    End Function
    Public Shared Function GetString1694() As String
        Return "GetString1694"
    End Function
    Public Shared Function GetString1695() As String
        Return "GetString1695"
    End Function
    Public Shared Function GetString1696() As String
        Return "GetString1696"
    End Function
    Public Shared Function GetString1697() As String
        Return "GetString1697"
    End Function
    Public Shared Function GetString1698() As String
        Return "GetString1698"
    End Function
    Public Shared Function GetString1699() As String
        Return "GetString1699"
    End Function
    Public Shared Function GetString1700() As String
        Return "GetString1700"
    End Function
    Public Shared Function GetString1701() As String
        Return "GetString1701"
    End Function
    Public Shared Function GetString1702() As String
        Return "GetString1702"
    End Function
    Public Shared Function GetString1703() As String
        Return "GetString1703"
    End Function
    Public Shared Function GetString1704() As String
        Return "GetString1704"
    End Function
    Public Shared Function GetString1705() As String
        Return "GetString1705"
    End Function
    Public Shared Function GetString1706() As String
        Return "GetString1706"
    End Function
    Public Shared Function GetString1707() As String
        Return "GetString1707"
    End Function
    Public Shared Function GetString1708() As String
        Return "GetString1708"
    End Function
    Public Shared Function GetString1709() As String
        Return "GetString1709"
    End Function
    Public Shared Function GetString1710() As String
        Return "GetString1710"
    End Function
    Public Shared Function GetString1711() As String
        Return "GetString1711"
    End Function
    Public Shared Function GetString1712() As String
        Return "GetString1712"
    End Function
    Public Shared Function GetString1713() As String
        Return "GetString1713"
    End Function
    Public Shared Function GetString1714() As String
        Return "GetString1714"
    End Function
    Public Shared Function GetString1715() As String
        Return "GetString1715"
    End Function
    Public Shared Function GetString1716() As String
        Return "GetString1716"
    End Function
    Public Shared Function GetString1717() As String
        Return "GetString1717"
    End Function
    Public Shared Function GetString1718() As String
        Return "GetString1718"
    End Function
    Public Shared Function GetString1719() As String
        Return "GetString1719"
    End Function
    Public Shared Function GetString1720() As String
        Return "GetString1720"
    End Function
    Public Shared Function GetString1721() As String
        Return "GetString1721"
    End Function
    Public Shared Function GetString1722() As String
        Return "GetString1722"
    End Function
    Public Shared Function GetString1723() As String
        Return "GetString1723"
    End Function
    Public Shared Function GetString1724() As String
        Return "GetString1724"
    End Function
    Public Shared Function GetString1725() As String
        Return "GetString1725"
    End Function
    Public Shared Function GetString1726() As String
        Return "GetString1726"
    End Function
    Public Shared Function GetString1727() As String
        Return "GetString1727"
    End Function
    Public Shared Function GetString1728() As String
        Return "GetString1728"
    End Function
    Public Shared Function GetString1729() As String
        Return "GetString1729"
    End Function
    Public Shared Function GetString1730() As String
        Return "GetString1730"
    End Function
    Public Shared Function GetString1731() As String
        Return "GetString1731"
    End Function
    Public Shared Function GetString1732() As String
        Return "GetString1732"
    End Function
    Public Shared Function GetString1733() As String
        Return "GetString1733"
    End Function
    Public Shared Function GetString1734() As String
        Return "GetString1734"
    End Function
    Public Shared Function GetString1735() As String
        Return "GetString1735"
    End Function
    Public Shared Function GetString1736() As String
        Return "GetString1736"
    End Function
    Public Shared Function GetString1737() As String
        Return "GetString1737"
    End Function
    Public Shared Function GetString1738() As String
        Return "GetString1738"
    End Function
    Public Shared Function GetString1739() As String
        Return "GetString1739"
    End Function
    Public Shared Function GetString1740() As String
        Return "GetString1740"
    End Function
    Public Shared Function GetString1741() As String
        Return "GetString1741"
    End Function
    Public Shared Function GetString1742() As String
        Return "GetString1742"
    End Function
    Public Shared Function GetString1743() As String
        Return "GetString1743"
    End Function
    Public Shared Function GetString1744() As String
        Return "GetString1744"
    End Function
    Public Shared Function GetString1745() As String
        Return "GetString1745"
    End Function
    Public Shared Function GetString1746() As String
        Return "GetString1746"
    End Function
    Public Shared Function GetString1747() As String
        Return "GetString1747"
    End Function
    Public Shared Function GetString1748() As String
        Return "GetString1748"
    End Function
    Public Shared Function GetString1749() As String
        Return "GetString1749"
    End Function
    Public Shared Function GetString1750() As String
        Return "GetString1750"
    End Function
    Public Shared Function GetString1751() As String
        Return "GetString1751"
    End Function
    Public Shared Function GetString1752() As String
        Return "GetString1752"
    End Function
    Public Shared Function GetString1753() As String
        Return "GetString1753"
    End Function
    Public Shared Function GetString1754() As String
        Return "GetString1754"
    End Function
    Public Shared Function GetString1755() As String
        Return "GetString1755"
    End Function
    Public Shared Function GetString1756() As String
        Return "GetString1756"
    End Function
    Public Shared Function GetString1757() As String
        Return "GetString1757"
    End Function
    Public Shared Function GetString1758() As String
        Return "GetString1758"
    End Function
    Public Shared Function GetString1759() As String
        Return "GetString1759"
    End Function
    Public Shared Function GetString1761() As String
        Return "GetString1761"
    End Function
    Public Shared Function GetString1762() As String
        Return "GetString1762"
    End Function
    Public Shared Function GetString1763() As String
        Return "GetString1763"
    End Function
    Public Shared Function GetString1764() As String
        Return "GetString1764"
    End Function
    Public Shared Function GetString1765() As String
        Return "GetString1765"
    End Function
    Public Shared Function GetString1766() As String
        Return "GetString1766"
    End Function
    Public Shared Function GetString1767() As String
        Return "GetString1767"
    End Function
    Public Shared Function GetString1768() As String
        Return "GetString1768"
    End Function
    Public Shared Function GetString1769() As String
        Return "GetString1769"
    End Function
    Public Shared Function GetString1770() As String
        Return "GetString1770"
    End Function
    Public Shared Function GetString1771() As String
        Return "GetString1771"
    End Function
    Public Shared Function GetString1772() As String
        Return "GetString1772"
    End Function
    Public Shared Function GetString1773() As String
        Return "GetString1773"
    End Function
    Public Shared Function GetString1774() As String
        Return "GetString1774"
    End Function
    Public Shared Function GetString1775() As String
        Return "GetString1775"
    End Function
    Public Shared Function GetString1776() As String
        Return "GetString1776"
    End Function
    Public Shared Function GetString1777() As String
        Return "GetString1777"
    End Function
    Public Shared Function GetString1778() As String
        Return "GetString1778"
    End Function
    Public Shared Function GetString1779() As String
        Return "GetString1779"
    End Function
    Public Shared Function GetString1780() As String
        Return "GetString1780"
    End Function
    Public Shared Function GetString1781() As String
        Return "GetString1781"
    End Function
    Public Shared Function GetString1782() As String
        Return "GetString1782"
    End Function
    Public Shared Function GetString1783() As String
        Return "GetString1783"
    End Function
    Public Shared Function GetString1784() As String
        Return "GetString1784"
    End Function
    Public Shared Function GetString1785() As String
        Return "GetString1785"
    End Function
    Public Shared Function GetString1786() As String
        Return "GetString1786"
    End Function
    Public Shared Function GetString1787() As String
        Return "GetString1787"
    End Function
    Public Shared Function GetString1788() As String
        Return "GetString1788"
    End Function
    Public Shared Function GetString1789() As String
        Return "GetString1789"
    End Function
    Public Shared Function GetString1790() As String
        Return "GetString1790"
    End Function
    Public Shared Function GetString1791() As String
        Return "GetString1791"
    End Function
    Public Shared Function GetString1792() As String
        Return "GetString1792"
    End Function
    Public Shared Function GetString1793() As String
        Return "GetString1793"
    End Function
    Public Shared Function GetString1794() As String
        Return "GetString1794"
    End Function
    Public Shared Function GetString1795() As String
        Return "GetString1795"
    End Function
    Public Shared Function GetString1796() As String
        Return "GetString1796"
    End Function
    Public Shared Function GetString1797() As String
        Return "GetString1797"
    End Function
    Public Shared Function GetString1798() As String
        Return "GetString1798"
    End Function
    Public Shared Function GetString1799() As String
        Return "GetString1799"
    End Function
    Public Shared Function GetString1800() As String
        Return "GetString1800"
    End Function
    Public Shared Function GetString1801() As String
        Return "GetString1801"
    End Function
    Public Shared Function GetString1802() As String
        Return "GetString1802"
    End Function
    Public Shared Function GetString1803() As String
        Return "GetString1803"
    End Function
    Public Shared Function GetString1804() As String
        Return "GetString1804"
    End Function
    Public Shared Function GetString1805() As String
        Return "GetString1805"
    End Function
    Public Shared Function GetString1806() As String
        Return "GetString1806"
    End Function
    Public Shared Function GetString1807() As String
        Return "GetString1807"
    End Function
    Public Shared Function GetString1808() As String
        Return "GetString1808"
    End Function
    Public Shared Function GetString1809() As String
        Return "GetString1809"
    End Function
    Public Shared Function GetString1810() As String
        Return "GetString1810"
    End Function
    Public Shared Function GetString1811() As String
        Return "GetString1811"
    End Function
    Public Shared Function GetString1812() As String
        Return "GetString1812"
    End Function
    Public Shared Function GetString1813() As String
        Return "GetString1813"
    End Function
    Public Shared Function GetString1814() As String
        Return "GetString1814"
    End Function
    Public Shared Function GetString1815() As String
        Return "GetString1815"
    End Function
    Public Shared Function GetString1816() As String
        Return "GetString1816"
    End Function
    Public Shared Function GetString1817() As String
        Return "GetString1817"
    End Function
    Public Shared Function GetString1818() As String
        Return "GetString1818"
    End Function
    Public Shared Function GetString1819() As String
        Return "GetString1819"
    End Function
    Public Shared Function GetString1820() As String
        Return "GetString1820"
    End Function
    Public Shared Function GetString1821() As String
        Return "GetString1821"
    End Function
    Public Shared Function GetString1822() As String
        Return "GetString1822"
    End Function
    Public Shared Function GetString1823() As String
        Return "GetString1823"
    End Function
    Public Shared Function GetString1824() As String
        Return "GetString1824"
    End Function
    Public Shared Function GetString1825() As String
        Return "GetString1825"
    End Function
    Public Shared Function GetString1826() As String
        Return "GetString1826"
    End Function
    Public Shared Function GetString1827() As String
        Return "GetString1827"
    End Function
    Public Shared Function GetString1828() As String
        Return "GetString1828"
    End Function
    Public Shared Function GetString1829() As String
        Return "GetString1829"
    End Function
    Public Shared Function GetString1830() As String
        Return "GetString1830"
    End Function
    Public Shared Function GetString1831() As String
        Return "GetString1831"
    End Function
    Public Shared Function GetString1832() As String
        Return "GetString1832"
    End Function
    Public Shared Function GetString1833() As String
        Return "GetString1833"
    End Function
    Public Shared Function GetString1834() As String
        Return "GetString1834"
    End Function
    Public Shared Function GetString1835() As String
        Return "GetString1835"
    End Function
    Public Shared Function GetString1836() As String
        Return "GetString1836"
    End Function
    Public Shared Function GetString1837() As String
        Return "GetString1837"
    End Function
    Public Shared Function GetString1838() As String
        Return "GetString1838"
    End Function
    Public Shared Function GetString1839() As String
        Return "GetString1839"
    End Function
    Public Shared Function GetString1840() As String
        Return "GetString1840"
    End Function
    Public Shared Function GetString1841() As String
        Return "GetString1841"
    End Function
    Public Shared Function GetString1842() As String
        Return "GetString1842"
    End Function
    Public Shared Function GetString1843() As String
        Return "GetString1843"
    End Function
    Public Shared Function GetString1844() As String
        Return "GetString1844"
    End Function
    Public Shared Function GetString1845() As String
        Return "GetString1845"
    End Function
    Public Shared Function GetString1846() As String
        Return "GetString1846"
    End Function
    Public Shared Function GetString1847() As String
        Return "GetString1847"
    End Function
    Public Shared Function GetString1848() As String
        Return "GetString1848"
    End Function
    Public Shared Function GetString1849() As String
        Return "GetString1849"
    End Function
    Public Shared Function GetString1850() As String
        Return "GetString1850"
    End Function
    Public Shared Function GetString1851() As String
        Return "GetString1851"
    End Function
    Public Shared Function GetString1852() As String
        Return "GetString1852"
    End Function
    Public Shared Function GetString1853() As String
        Return "GetString1853"
    End Function
    Public Shared Function GetString1854() As String
        Return "GetString1854"
    End Function
    Public Shared Function GetString1855() As String
        Return "GetString1855"
    End Function
    Public Shared Function GetString1856() As String
        Return "GetString1856"
    End Function
    Public Shared Function GetString1857() As String
        Return "GetString1857"
    End Function
    Public Shared Function GetString1858() As String
        Return "GetString1858"
    End Function
    Public Shared Function GetString1859() As String
        Return "GetString1859"
    End Function
    Public Shared Function GetString1860() As String
        Return "GetString1860"
    End Function
    Public Shared Function GetString1861() As String
        Return "GetString1861"
    End Function
    Public Shared Function GetString1862() As String
        Return "GetString1862"
    End Function
    Public Shared Function GetString1863() As String
        Return "GetString1863"
    End Function
    Public Shared Function GetString1864() As String
        Return "GetString1864"
    End Function
    Public Shared Function GetString1865() As String
        Return "GetString1865"
    End Function
    Public Shared Function GetString1866() As String
        Return "GetString1866"
    End Function
    Public Shared Function GetString1867() As String
        Return "GetString1867"
    End Function
    Public Shared Function GetString1868() As String
        Return "GetString1868"
    End Function
    Public Shared Function GetString1869() As String
        Return "GetString1869"
    End Function
    Public Shared Function GetString1870() As String
        Return "GetString1870"
    End Function
    Public Shared Function GetString1871() As String
        Return "GetString1871"
    End Function
    Public Shared Function GetString1872() As String
        Return "GetString1872"
    End Function
    Public Shared Function GetString1873() As String
        Return "GetString1873"
    End Function
    Public Shared Function GetString1874() As String
        Return "GetString1874"
    End Function
    Public Shared Function GetString1875() As String
        Return "GetString1875"
    End Function
    Public Shared Function GetString1876() As String
        Return "GetString1876"
    End Function
    Public Shared Function GetString1877() As String
        Return "GetString1877"
    End Function
    Public Shared Function GetString1878() As String
        Return "GetString1878"
    End Function
    Public Shared Function GetString1879() As String
        Return "GetString1879"
    End Function
    Public Shared Function GetString1880() As String
        Return "GetString1880"
    End Function
    Public Shared Function GetString1881() As String
        Return "GetString1881"
    End Function
    Public Shared Function GetString1882() As String
        Return "GetString1882"
    End Function
    Public Shared Function GetString2487() As String
        Return "GetString2487"
    End Function
    Public Shared Function GetString2513() As String
        Return "GetString2513"
    End Function
    Public Shared Function GetString2569() As String
        Return "GetString2569"
    End Function
    Public Shared Function GetString2625() As String
        Return "GetString2625"
    End Function
    Public Shared Function GetString2728() As String
        Return "GetString2728"
    End Function
    Public Shared Function GetString2729() As String
        Return "GetString2729"
    End Function
    Public Shared Function GetString2730() As String
        Return "GetString2730"
    End Function
    Public Shared Function GetString2731() As String
        Return "GetString2731"
    End Function
    Public Shared Function GetString2732() As String
        Return "GetString2732"
    End Function
    Public Shared Function GetString2733() As String
        Return "GetString2733"
    End Function
    Public Shared Function GetString2734() As String
        Return "GetString2734"
    End Function
    Public Shared Function GetString2735() As String
        Return "GetString2735"
    End Function
    Public Shared Function GetString2736() As String
        Return "GetString2736"
    End Function
    Public Shared Function GetString2737() As String
        Return "GetString2737"
    End Function
    Public Shared Function GetString2738() As String
        Return "GetString2738"
    End Function
    Public Shared Function GetString2739() As String
        Return "GetString2739"
    End Function
    Public Shared Function GetString2740() As String
        Return "GetString2740"
    End Function
    Public Shared Function GetString2746() As String
        Return "GetString2746"
    End Function
    Public Shared Function GetString2790() As String
        Return "GetString2790"
    End Function
    Public Shared Function GetString2793() As String
        Return "GetString2793"
    End Function
    Public Shared Function GetString2794() As String
        Return "GetString2794"
    End Function
    Public Shared Function GetString2795() As String
        Return "GetString2795"
    End Function
    Public Shared Function GetString2796() As String
        Return "GetString2796"
    End Function
    Public Shared Function GetString2797() As String
        Return "GetString2797"
    End Function
    Public Shared Function GetString2799() As String
        Return "GetString2799"
    End Function
    Public Shared Function GetString2807() As String
        Return "GetString2807"
    End Function
    Public Shared Function GetString2808() As String
        Return "GetString2808"
    End Function
    Public Shared Function GetString2810() As String
        Return "GetString2810"
    End Function
    Public Shared Function GetString2811() As String
        Return "GetString2811"
    End Function
    Public Shared Function GetString2812() As String
        Return "GetString2812"
    End Function
    Public Shared Function GetString2813() As String
        Return "GetString2813"
    End Function
    Public Shared Function GetString2814() As String
        Return "GetString2814"
    End Function
    Public Shared Function GetString2815() As String
        Return "GetString2815"
    End Function
    Public Shared Function GetString2818() As String
        Return "GetString2818"
    End Function
    Public Shared Function GetString2819() As String
        Return "GetString2819"
    End Function
    Public Shared Function GetString2824() As String
        Return "GetString2824"
    End Function
    Public Shared Function GetString2825() As String
        Return "GetString2825"
    End Function
    Public Shared Function GetString2826() As String
        Return "GetString2826"
    End Function
    Public Shared Function GetString2827() As String
        Return "GetString2827"
    End Function
    Public Shared Function GetString2828() As String
        Return "GetString2828"
    End Function
    Public Shared Function GetString2829() As String
        Return "GetString2829"
    End Function
    Public Shared Function GetString2830() As String
        Return "GetString2830"
    End Function
    Public Shared Function GetString2831() As String
        Return "GetString2831"
    End Function
    Public Shared Function GetString2832() As String
        Return "GetString2832"
    End Function
    Public Shared Function GetString2833() As String
        Return "GetString2833"
    End Function
    Public Shared Function GetString2842() As String
        Return "GetString2842"
    End Function
    Public Shared Function GetString2877() As String
        Return "GetString2877"
    End Function
    Public Shared Function GetString3045() As String
        Return "GetString3045"
    End Function
    Public Shared Function GetString3379() As String
        Return "GetString3379"
    End Function
    Public Shared Function GetString3380() As String
        Return "GetString3380"
    End Function
    Public Shared Function GetString3381() As String
        Return "GetString3381"
    End Function
    Public Shared Function GetString3382() As String
        Return "GetString3382"
    End Function
    Public Shared Function GetString3383() As String
        Return "GetString3383"
    End Function
    Public Shared Function GetString3384() As String
        Return "GetString3384"
    End Function
    Public Shared Function GetString3385() As String
        Return "GetString3385"
    End Function
    Public Shared Function GetString3386() As String
        Return "GetString3386"
    End Function
    Public Shared Function GetString3387() As String
        Return "GetString3387"
    End Function
    Public Shared Function GetString3388() As String
        Return "GetString3388"
    End Function
    Public Shared Function GetString3455() As String
        Return "GetString3455"
    End Function
    Public Shared Function GetString3456() As String
        Return "GetString3456"
    End Function
    Public Shared Function GetString3457() As String
        Return "GetString3457"
    End Function
    Public Shared Function GetString3572() As String
        Return "GetString3572"
    End Function
    Public Shared Function GetString3573() As String
        Return "GetString3573"
    End Function
    Public Shared Function GetString3963() As String
        Return "GetString3963"
    End Function
    Public Shared Function GetString3964() As String
        Return "GetString3964"
    End Function
    Public Shared Function GetString3965() As String
        Return "GetString3965"
    End Function
    Public Shared Function GetString3966() As String
        Return "GetString3966"
    End Function
    Public Shared Function GetString3967() As String
        Return "GetString3967"
    End Function
    Public Shared Function GetString3968() As String
        Return "GetString3968"
    End Function
    Public Shared Function GetString3969() As String
        Return "GetString3969"
    End Function
    Public Shared Function GetString3970() As String
        Return "GetString3970"
    End Function
    Public Shared Function GetString3971() As String
        Return "GetString3971"
    End Function
    Public Shared Function GetString3972() As String
        Return "GetString3972"
    End Function
    Public Shared Function GetString3973() As String
        Return "GetString3973"
    End Function
    Public Shared Function GetString3974() As String
        Return "GetString3974"
    End Function
    Public Shared Function GetString3975() As String
        Return "GetString3975"
    End Function
    Public Shared Function GetString3976() As String
        Return "GetString3976"
    End Function
    Public Shared Function GetString3990() As String
        Return "GetString3990"
    End Function
    Public Shared Function CloseTpButtonName() As String
        Return "CloseTpButtonName"
    End Function
    Public Shared Function DateLabelText() As String
        Return "DateLabelText"
    End Function
    Public Shared Function DateLineLabelName() As String
        Return "DateLineLabelName"
    End Function
    Public Shared Function FirDetailFormName() As String
        Return "FirDetailFormName"
    End Function
    Public Shared Function FirPanelName() As String
        Return "FirPanelName"
    End Function
    Public Shared Function FirQueryPrefix() As String
        Return "FirQueryPrefix"
    End Function
    Public Shared Function FooterLabelText() As String
        Return "FooterLabelText"
    End Function
    Public Shared Function FormNumberLabelText() As String
        Return "FormNumberLabelText"
    End Function
    Public Shared Function GetBackButtonText() As String
        Return "GetBackButtonText"
    End Function
    Public Shared Function GetEmptyTextWarning() As String
        Return "GetEmptyTextWarning"
    End Function
    Public Shared Function GetFormName() As String
        Return "GetFormName"
    End Function
    Public Shared Function GetFormTitle() As String
        Return "GetFormTitle"
    End Function
    Public Shared Function GetGroupBoxText() As String
        Return "GetGroupBoxText"
    End Function
    Public Shared Function GetInsertQuery() As String
        Return "GetInsertQuery"
    End Function
    Public Shared Function GetLoadTextQuery() As String
        Return "GetLoadTextQuery"
    End Function
    Public Shared Function GetReplaceToken() As String
        Return "GetReplaceToken"
    End Function
    Public Shared Function GetRichTextBoxName() As String
        Return "GetRichTextBoxName"
    End Function
    Public Shared Function GetSelectTextQuery() As String
        Return "GetSelectTextQuery"
    End Function
    Public Shared Function GetTextLoadedLog() As String
        Return "GetTextLoadedLog"
    End Function
    Public Shared Function GetTextParameter() As String
        Return "GetTextParameter"
    End Function
    Public Shared Function GetUpdateQuery() As String
        Return "GetUpdateQuery"
    End Function
    Public Shared Function HeaderLeftLabelName() As String
        Return "HeaderLeftLabelName"
    End Function
    Public Shared Function HeaderLeftLabelText() As String
        Return "HeaderLeftLabelText"
    End Function
    Public Shared Function HeaderRightLabelName() As String
        Return "HeaderRightLabelName"
    End Function
    Public Shared Function HeaderRightLabelText() As String
        Return "HeaderRightLabelText"
    End Function
    Public Shared Function HtmlAfterBottomText() As String
        Return "HtmlAfterBottomText"
    End Function
    Public Shared Function HtmlAfterTopText() As String
        Return "HtmlAfterTopText"
    End Function
    Public Shared Function HtmlBeforeDate() As String
        Return "HtmlBeforeDate"
    End Function
    Public Shared Function HtmlBeforeFooterNote() As String
        Return "HtmlBeforeFooterNote"
    End Function
    Public Shared Function HtmlBeforeNote() As String
        Return "HtmlBeforeNote"
    End Function
    Public Shared Function HtmlBeforeSignature() As String
        Return "HtmlBeforeSignature"
    End Function
    Public Shared Function HtmlBeforeWriter() As String
        Return "HtmlBeforeWriter"
    End Function
    Public Shared Function HtmlDocumentEnd() As String
        Return "HtmlDocumentEnd"
    End Function
    Public Shared Function HtmlDocumentStart() As String
        Return "HtmlDocumentStart"
    End Function
    Public Shared Function HtmlPageEnd() As String
        Return "HtmlPageEnd"
    End Function
    Public Shared Function HtmlSegmentB() As String
        Return "HtmlSegmentB"
    End Function
    Public Shared Function HtmlSegmentC() As String
        Return "HtmlSegmentC"
    End Function
    Public Shared Function HtmlSegmentD() As String
        Return "HtmlSegmentD"
    End Function
    Public Shared Function HtmlSegmentE() As String
        Return "HtmlSegmentE"
    End Function
    Public Shared Function HtmlSegmentF() As String
        Return "HtmlSegmentF"
    End Function
    Public Shared Function HtmlSegmentG() As String
        Return "HtmlSegmentG"
    End Function
    Public Shared Function HtmlSegmentH() As String
        Return "HtmlSegmentH"
    End Function
    Public Shared Function HtmlSegmentI() As String
        Return "HtmlSegmentI"
    End Function
    Public Shared Function HtmlSegmentJ() As String
        Return "HtmlSegmentJ"
    End Function
    Public Shared Function HtmlSegmentK() As String
        Return "HtmlSegmentK"
    End Function
    Public Shared Function HtmlSegmentL() As String
        Return "HtmlSegmentL"
    End Function
    Public Shared Function HtmlTempFileName() As String
        Return "HtmlTempFileName"
    End Function
    Public Shared Function ImageBase64ErrorPrefix() As String
        Return "ImageBase64ErrorPrefix"
    End Function
    Public Shared Function ImageConversionErrorPrefix() As String
        Return "ImageConversionErrorPrefix"
    End Function
    Public Shared Function KeySuffixA() As String
        Return "KeySuffixA"
    End Function
    Public Shared Function KeySuffixB() As String
        Return "KeySuffixB"
    End Function
    Public Shared Function Label115Name() As String
        Return "Label115Name"
    End Function
    Public Shared Function Label14Name() As String
        Return "Label14Name"
    End Function
    Public Shared Function Label15Name() As String
        Return "Label15Name"
    End Function
    Public Shared Function Label173Name() As String
        Return "Label173Name"
    End Function
    Public Shared Function Label19Name() As String
        Return "Label19Name"
    End Function
    Public Shared Function Label26Name() As String
        Return "Label26Name"
    End Function
    Public Shared Function Label28Name() As String
        Return "Label28Name"
    End Function
    Public Shared Function Label30Name() As String
        Return "Label30Name"
    End Function
    Public Shared Function Label31Name() As String
        Return "Label31Name"
    End Function
    Public Shared Function Label32Name() As String
        Return "Label32Name"
    End Function
    Public Shared Function Label67Name() As String
        Return "Label67Name"
    End Function
    Public Shared Function Label77Name() As String
        Return "Label77Name"
    End Function
    Public Shared Function LineLabelText() As String
        Return "LineLabelText"
    End Function
    Public Shared Function Panel1Name() As String
        Return "Panel1Name"
    End Function
    Public Shared Function PaperSizeComboName() As String
        Return "PaperSizeComboName"
    End Function
    Public Shared Function PdfButtonText() As String
        Return "PdfButtonText"
    End Function
    Public Shared Function PhotoScanButtonName() As String
        Return "PhotoScanButtonName"
    End Function
    Public Shared Function PictureBox1Name() As String
        Return "PictureBox1Name"
    End Function
    Public Shared Function PictureBox2BackgroundKey() As String
        Return "PictureBox2BackgroundKey"
    End Function
    Public Shared Function PictureBox2Name() As String
        Return "PictureBox2Name"
    End Function
    Public Shared Function PreviewButtonName() As String
        Return "PreviewButtonName"
    End Function
    Public Shared Function PreviewDialog1IconKey() As String
        Return "PreviewDialog1IconKey"
    End Function
    Public Shared Function PreviewDialog2IconKey() As String
        Return "PreviewDialog2IconKey"
    End Function
    Public Shared Function PreviewDialog3IconKey() As String
        Return "PreviewDialog3IconKey"
    End Function
    Public Shared Function PrintPreviewButtonText() As String
        Return "PrintPreviewButtonText"
    End Function
    Public Shared Function ReportHtmlPart1() As String
        Return "ReportHtmlPart1"
    End Function
    Public Shared Function ReportHtmlPart2() As String
        Return "ReportHtmlPart2"
    End Function
    Public Shared Function ReportHtmlPart3() As String
        Return "ReportHtmlPart3"
    End Function
    Public Shared Function ReportHtmlPart4() As String
        Return "ReportHtmlPart4"
    End Function
    Public Shared Function ReportHtmlPart5() As String
        Return "ReportHtmlPart5"
    End Function
    Public Shared Function ReportHtmlPart6() As String
        Return "ReportHtmlPart6"
    End Function
    Public Shared Function ReportWindowTitle() As String
        Return "ReportWindowTitle"
    End Function
    Public Shared Function SelectFirComboName() As String
        Return "SelectFirComboName"
    End Function
    Public Shared Function SelectTemplateQuery() As String
        Return "SelectTemplateQuery"
    End Function
    Public Shared Function SignImageBoxName() As String
        Return "SignImageBoxName"
    End Function
    Public Shared Function SignatureLabelName() As String
        Return "SignatureLabelName"
    End Function
    Public Shared Function SignatureLabelText() As String
        Return "SignatureLabelText"
    End Function
    Public Shared Function StationCaptionLabelName() As String
        Return "StationCaptionLabelName"
    End Function
    Public Shared Function StationCaptionLabelText() As String
        Return "StationCaptionLabelText"
    End Function
    Public Shared Function StationNameTextBoxName() As String
        Return "StationNameTextBoxName"
    End Function
    Public Shared Function StationSuffixLabelName() As String
        Return "StationSuffixLabelName"
    End Function
    Public Shared Function StationSuffixLabelText() As String
        Return "StationSuffixLabelText"
    End Function
    Public Shared Function SubjectLabelName() As String
        Return "SubjectLabelName"
    End Function
    Public Shared Function SubjectLabelText() As String
        Return "SubjectLabelText"
    End Function
    Public Shared Function SubjectLineLabelName() As String
        Return "SubjectLineLabelName"
    End Function
    Public Shared Function TempHtmlFileName() As String
        Return "TempHtmlFileName"
    End Function
    Public Shared Function TextBox1Name() As String
        Return "TextBox1Name"
    End Function
    Public Shared Function TextBox23Name() As String
        Return "TextBox23Name"
    End Function
    Public Shared Function TextBox3Name() As String
        Return "TextBox3Name"
    End Function
    Public Shared Function TitleCloseButtonImage() As String
        Return "TitleCloseButtonImage"
    End Function
    Public Shared Function TitleCloseButtonName() As String
        Return "TitleCloseButtonName"
    End Function
    Public Shared Function TitleComboName() As String
        Return "TitleComboName"
    End Function
    Public Shared Function TitleLabelName() As String
        Return "TitleLabelName"
    End Function
    Public Shared Function TitleQueryPrefix() As String
        Return "TitleQueryPrefix"
    End Function
    Public Shared Function imn() As String
        Return "imn"
    End Function
    Public Shared Function iog() As String
        Return "iog"
    End Function
    Public Shared Function ioh() As String
        Return "ioh"
    End Function
    Public Shared Function ioi() As String
        Return "ioi"
    End Function
    Public Shared Function ioj() As String
        Return "ioj"
    End Function
    Public Shared Function iok() As String
        Return "iok"
    End Function
    Public Shared Function ish() As String
        Return "ish"
    End Function
    Public Shared Function isi() As String
        Return "isi"
    End Function
    Public Shared Function ism() As String
        Return "ism"
    End Function
    Public Shared Function jqt() As String
        Return "jqt"
    End Function
    Public Shared Function jsa() As String
        Return "jsa"
    End Function
    Public Shared Function jsb() As String
        Return "jsb"
    End Function
    Public Shared Function jsc() As String
        Return "jsc"
    End Function
    Public Shared Function jsd() As String
        Return "jsd"
    End Function
    Public Shared Function jse() As String
        Return "jse"
    End Function
    Public Shared Function jsf() As String
        Return "jsf"
    End Function
    Public Shared Function jsg() As String
        Return "jsg"
    End Function
    Public Shared Function jsh() As String
        Return "jsh"
    End Function
    Public Shared Function jsi() As String
        Return "jsi"
    End Function
    Public Shared Function jsj() As String
        Return "jsj"
    End Function
    Public Shared Function jsk() As String
        Return "jsk"
    End Function
    Public Shared Function jsl() As String
        Return "jsl"
    End Function
    Public Shared Function jsm() As String
        Return "jsm"
    End Function
    Public Shared Function jsn() As String
        Return "jsn"
    End Function
    Public Shared Function jso() As String
        Return "jso"
    End Function
    Public Shared Function jsp() As String
        Return "jsp"
    End Function
    Public Shared Function jsq() As String
        Return "jsq"
    End Function
    Public Shared Function jsr() As String
        Return "jsr"
    End Function
    Public Shared Function jss() As String
        Return "jss"
    End Function
    Public Shared Function jst() As String
        Return "jst"
    End Function
    Public Shared Function jsu() As String
        Return "jsu"
    End Function
    Public Shared Function jsv() As String
        Return "jsv"
    End Function
    Public Shared Function jsw() As String
        Return "jsw"
    End Function
    Public Shared Function jsx() As String
        Return "jsx"
    End Function
    Public Shared Function jsy() As String
        Return "jsy"
    End Function
    Public Shared Function jsz() As String
        Return "jsz"
    End Function
End Class
End Namespace
