' Defines the numbers that the NSDDataFile class uses for result codes, file identities, record
' states and search behavior, along with its three search event delegate types. Every enumeration
' is a plain Integer or Byte set with no Flags attribute. Members meant as bits, such as the
' denpyou number styles and the basic search styles, can only be combined and tested with Or and
' And on their numeric values. Several enumerations give one value more than one name, so a stored
' value cannot show which name was used. File numbers are laid out in families of fixed width, so
' a file's related search and delete files sit at predictable offsets from it.
Partial Public Class NSDDataFile
    Implements IDisposable

#Region "列挙型"

    ''' <summary>
    ''' ERR_SUCCESS is 0, which is also the value a new Integer or enum variable holds, so a result
    ''' that was never assigned reads as success. Codes are grouped by number range: values below
    ''' 1000 cover open, close, lock, read, folder, argument and write steps; the 1000s, 2000s,
    ''' 3000s and 5000s cover data change, byte conversion, management conversion and illegal data;
    ''' 6000 and up mostly steps by 20 per operation. VB accepts two members with the same value, so
    ''' a new code must take an unused number or it cannot be told apart from the existing one.
    ''' </summary>
    Public Enum NSD_DATAFILE_ERROR_NO As Integer
        ERR_SUCCESS = 0
        ERR_NEW = 1
        ERR_MANAGEMENT_NOT_OPEN = 10
        ERR_SEARCH_FILE_NOT_OPEN = 12
        ERR_SEARCH_FILE_NOT_ALLOPEN = 13
        ERR_OPEN_FILE_DATA_FILE = 14
        ERR_MANAGEMENT_NOT_CLOSE = 20
        ERR_SEARCH_FILE_NOT_CLOSE = 22
        ERR_CLOSE_SEARCH_FILE_ALL = 23
        ERR_CLOSE_FILE_DATA_FILE = 24
        ERR_NOT_LOCK = 50
        ERR_NOT_LOCK_ERR = 51
        ERR_NOT_UNLOCK = 55
        ERR_DELETE_FILE = 70
        ERR_READ_FILE = 100
        ERR_NOT_READ_WRITE_RECODE_NO = 110
        ERR_USER_STOP = 120
        ERR_NOT_SERVER_FOLDER = 130
        ERR_NOT_SERVER_FOLDER1 = 131
        ERR_NOT_CLIENT_FOLDER = 140
        ERR_NOT_CLIENT_FOLDER1 = 141
        ERR_GET_FILE_INFO = 150
        ERR_SET_FILE_INFO = 151
        ERR_GET_FIELD_INFO = 200
        ERR_SET_SEARCH_KEY_DATA = 310
        ERR_GET_ARGUMENT_INFO = 320
        ERR_GET_INDEX_NO = 330
        ERR_GET_SEARCH_DATA_STYLE = 340
        ERR_READ_WRITE_MANAGEMENT = 400
        ERR_READ_WRITE_SEARCH_MANAGEMENT = 401
        ''' <summary>
        ''' The four codes 402 to 405 pair read and write with a lock or no-lock error, so each case
        ''' of a management read/write failure has its own number.
        ''' </summary>
        ERR_READ_WRITE_MANAGEMENT_READ_NOT_LOCK_ERR = 402
        ERR_READ_WRITE_MANAGEMENT_READ_LOCK_ERR = 403
        ERR_READ_WRITE_MANAGEMENT_WRITE_NOT_LOCK_ERR = 404
        ERR_READ_WRITE_MANAGEMENT_WRITE_LOCK_ERR = 405
        ERR_WRITE_DATA = 500
        ERR_WRITE_DATA1 = 501
        ERR_WRITE_ONE_BLOCK_DATA = 510
        ''' <summary>
        ''' 1000 and 1001 cover a general change error and duplicate data.
        ''' </summary>
        ERR_CHANGE_DATA = 1000
        ERR_DUPLICATION_DATA = 1001
        ''' <summary>
        ''' The 2000 to 2003 run covers conversions between bytes and Int64 and the CR/LF
        ''' line-ending change, one code per direction.
        ''' </summary>
        ERR_CHANGE_DATA_BYTE_INT64 = 2000
        ERR_CHANGE_DATA_INT64_BYTE = 2001
        ERR_CHANGE_BYTE_TO_INT64 = 2002
        ERR_CHANGE_NEW_LINE_CR_LF = 2003
        ''' <summary>
        ''' The 3000 to 3003 run alternates read and write, first for management data and then for
        ''' search management data.
        ''' </summary>
        ERR_CONVERT_READ_MANAGEMENT_DATA = 3000
        ERR_CONVERT_WRITE_MANAGEMENT_DATA = 3001
        ERR_CONVERT_READ_SEARCH_MANAGEMENT_DATA = 3002
        ERR_CONVERT_WRITE_SEARCH_MANAGEMENT_DATA = 3003
        ERR_LOW_READ_ONE_DATA_FILE = 4001
        ''' <summary>
        ''' Each _ID code sits one above its base code: 5000/5001 for data and 5002/5003 for search
        ''' data.
        ''' </summary>
        ERR_ILLEGAL_DATA = 5000
        ERR_ILLEGAL_DATA_ID = 5001
        ERR_SEARCH_ILLEGAL_DATA = 5002
        ERR_SEARCH_ILLEGAL_DATA_ID = 5003
        ERR_CONNECTION_DATA = 6000
        ''' <summary>
        ''' A base code ending in 0 followed by numbered variants (6010 to 6013 here) keeps several
        ''' failure points of one operation adjacent and still unique.
        ''' </summary>
        ERR_GET_READ_CLASS_DATA = 6010
        ERR_GET_READ_CLASS_DATA1 = 6011
        ERR_GET_READ_CLASS_DATA2 = 6012
        ERR_GET_READ_CLASS_DATA3 = 6013
        ERR_ADD_FILE_ONE_SEARCH_INFO_DATA = 6030
        ERR_ADD_FILE_ONE_SEARCH_INFO_DATA1 = 6031
        ERR_GET_USE_DATA_FIELD_VALUE = 6050
        ERR_READ_SEARCH_MIRROR_TABLE = 6070
        ERR_GET_ONE_DATA_RECODE_LIST = 6100
        ERR_DELETE_DATA_FILE01 = 6120
        ERR_DELETE_DATA_FILE02 = 6121
        ERR_DELETE_ONE_DATA_FILE = 6140
        ERR_DELETE_ONE_SEARCH_KEY = 6160
        ERR_DELETE_ONE_DATA_BLOCK = 6180
        ERR_ADD_ONE_SEARCH_KEY = 6200
        ERR_SEARCHKEY_INSERT_POINTER = 6220
        ERR_SEARCHKEY_INSERT_POINTER_FIRST_DATA = 6240
        ERR_SEARCHKEY_INSERT_POINTER_LAST_BLOCK = 6260
        ERR_SEARCHKEY_INSERT_POINTER_MIDDLE = 6280
        ERR_READ_ALL_SEARCH_INFO = 6300
        ERR_ADD_ONE_SEARCH_INFO_DATA = 6320
        ERR_CONVERT_CLS_DATA_INFO_TO_BYTE = 6340
        ERR_CONVERT_CLS_SEARCH_DATA_INFO_TO_BYTE = 6360
        ERR_GET_SEACH_RECODE_MAX_COUNT = 6380
        ERR_GET_SEARCH_RECODE = 6400
        ERR_GET_SEARCH_KEY_TO_DATA_RECODE_NO = 6420
        ERR_GET_SEARCH_KEY_DATA = 6440
        ERR_GET_SEARCH_KEY_DATA_VALUE = 6460
        ERR_GET_SEARCH_KEY_DATA_AND_DISP_DATA = 6480
        ERR_GET_SEARCH_KEY_OBJECT_DATA = 6500
        ERR_DELETE_SEARCH_KEY_FILE = 6520
        ERR_DELETE_ONE_DATA_SEARCH_KEY_FILE = 6540
        ERR_GET_NEW_SEARCH_RECODE_INFO = 6560
        ERR_GET_SEARCH_RECODE_INSERT_POINTER = 6580
        ERR_GET_LAST_EQUAL_SEARCH_RECODE_POINTER = 6600
        ERR_GET_SEARCHKEY_INSERT_POINTER = 6620
        ERR_MOVE_SEARCH_KEY_POINTER = 6640
        ERR_GET_NEXT_LAGE_SEARCH_KEY_POINTER = 6660
        ERR_MOVE_SEARCH_RECODE_POINTER = 6680
        ERR_SEARCH_KEY_COMPEA = 6700
        ERR_SEARCH_KEY_SPECIAL_COMPEA = 6720
        ERR_READ_SEARCH_KEY_TABLE = 6740
        ERR_READ_SEARCH_RECODE_TABLE = 6760
        ERR_GET_READ_SEARCH_KEY_CLASS_DATA = 6780
        ERR_GET_READ_SEARCH_KEY_CLASS_DATA1 = 6781
        ERR_SET_SEARCH_KEY_OBJECT = 6800
        ERR_NSD_SPLIT = 6820
        ERR_READ_SEARCH_KEY_ONE_DATA_FILE = 6840
        ERR_GET_SEARCH_KEY_ONE_DATA_FILE = 6860
        ERR_CONVERT_READ_SEARCH_DATA_INFO_FILE = 6880
        ERR_READ_WRITE_SEARCH_KEY_DATA = 6900
        ERR_READ_WRITE_SEARCH_KEY_BLOCK_DATA = 6920
        ERR_READ_WRITE_SEARCH_RECODE_DATA = 6940
        ERR_CONVERT_READ_SEARCH_RECODE_INFO_FILE = 6960
        ERR_CONVERT_WRITE_SEARCH_RECODE_INFO_FILE = 6980
        ERR_READ_WRITE_SEARCH_RECODE_BLOCK_DATA = 7000
        ERR_WRITE_CLEATE_WRITE_SEARCH_KEY_DATA = 7020
        ERR_WRITE_SEARCH_KEY_ONE_DATA_FILE = 7040
        ERR_CONVERT_WRITE_SEARCH_DATA_INFO_FILE = 7060
        ERR_WRITE_SEARCH_MIRROR_TABLE = 7080
        ERR_GET_SEARCH_KEY_ONE_DATA_RECODE_LIST = 7100
        ERR_READ_SEARCH_KEY_RECODE_MANAGEMENT = 7120
        ERR_READ_SEARCH_KEY_RECODE_MANAGEMENT01 = 7140
        ERR_DELETE_ONE_SEARCH_INFO_DATA = 7160
        ERR_GET_FIELD_OBJECT_VALUE = 7180
        ERR_GET_FIRST_DATA = 7200
        ERR_GET_FIRST_DATA1 = 7201
        ERR_GET_SELECT_NO_DATA = 7220
        ERR_GET_SELECT_DATA_FILE = 7240
        ERR_GET_SELECT_MIRROR_ID = 7260
        ERR_GET_LAST_DATA = 7280
        ERR_GET_LAST_DATA01 = 7281
        ERR_GET_FIRST_SEARCH_KEY_DATA = 7300
        ERR_GET_FIRST_SEARCH_KEY_DATA01 = 7301
        ERR_GET_LAST_SEARCH_KEY_DATA = 7320
        ERR_GET_LAST_SEARCH_KEY_DATA01 = 7321
        ERR_GET_SELECT_NO_SEARCH_KEY_DATA = 7340
        ERR_GET_INPUT_SEARCH_KEY_DATA = 7360
        ERR_GET_INPUT_SEARCH_KEY_DATA1 = 7361
        ERR_GET_INPUT_SEARCH_KEY_ONE_DATA = 7380
        ERR_GET_INPUT_SEARCH_KEY_ONE_DATA1 = 7381
        ERR_GET_INPUT_SEARCH_KEY_ONE_DATA2 = 7382
        ERR_GET_INPUT_SEARCH_KEY_BEFORE_DATA = 7400
        ERR_GET_INPUT_SEARCH_KEY_BEFORE_DATA1 = 7401
        ERR_GET_INPUT_SEARCH_KEY_NEXT_DATA = 7420
        ERR_GET_INPUT_SEARCH_KEY_NEXT_DATA1 = 7421
        ERR_GET_BEFORE_SEARCH_KEY_DATA = 7440
        ERR_GET_BEFORE_SEARCH_KEY_DATA1 = 7441
        ERR_GET_AFTER_SEARCH_KEY_DATA = 7460
        ERR_GET_AFTER_SEARCH_KEY_DATA1 = 7461
        ERR_GET_SELECT_SEARCH_KEY_DATA = 7480
        ERR_GET_SELECT_SEARCH_KEY_DATA1 = 7481
        ERR_GET_DATA_COUNT = 7500
        ERR_GET_DATA_COUNT1 = 7501
        ERR_GET_FIELD_TYPE_MAX_VALUE = 7520
        ERR_READ_ONE_MANAGEMENT = 7540
        ERR_IS_WRITE_DATA_FILE = 7560
        ERR_IS_WRITE_DATA_FILE01 = 7580
        ERR_IS_WRITE_DATA_FILE02 = 7600
        ERR_WRITE_DATA_FILE = 7620
        ERR_REFRESH_SEARCH_KEY = 7640
        ERR_REFRESH_SEARCH_KEY1 = 7641
        ERR_WRITE_CLEATE_WRITE_DATA = 7660
        ERR_READ_DATA_FILE = 7680
        ERR_READ_DATA_FILE01 = 7700
        ERR_READ_ONE_DATA_FILE = 7720
        ERR_CONVERT_DATA_RECODE_INFO = 7740
        ERR_CONVERT_WRITE_RECODE_INFO = 7760
        ERR_CONVERT_WRITE_SEARCH_DATA_RECODE_INFO = 7780
        ERR_WRITE_ONE_DATA_FILE = 7800
        ERR_CONVERT_WRITE_DATA_INFO_FILE = 7820
        ERR_DELETE_ONE_DATA_FILE01 = 7840
        ERR_DELETE_MANAGEMENT_ADD_DATA = 7860
        ERR_DELETE_MANAGEMENT_GET_RECODE_NO = 7880
        ERR_GET_MEMORY_SEARCH_DATA_INFO = 7900
        ERR_GET_MEMORY_SEARCH = 7920
        ERR_SEARCH_DATA = 7940
        ERR_SEARCH_DATA_STRING_COMPARE = 7960
        ERR_SEARCH_DATA_COMPARE = 7980
        ERR_GET_SEARCH_DATA_RECODE_LIST = 8000
        ERR_GET_FIRST_DATA_MEMORY_SEARCH = 8020
        ERR_GET_SELECT_NO_DATA_MEMORY_SEARCH = 8040
        ERR_GET_LAST_DATA_MEMORY_SEARCH = 8060
        ERR_CHECK_SEARCH_ARGUMENT = 8080
        ERR_CHECK_SEARCH_ARGUMENT_FILE = 8100
        ERR_DATA_FILE_NAME_TO_FILE_NO = 8120
        ERR_GET_SEARCH_FIELD_TYPE = 8140
        ERR_GET_FILE_NAME_ONLY = 8160
        ERR_GET_RUN_FILE_NAME = 8180
        ERR_WRITE_DENPYOU_FILE = 8200
        ERR_WRITE_DENPYOUFILE_ONEDATA = 8220
        ERR_READ_ANY_STYLE_DATA_FILE = 8240
        ERR_READ_ANY_STYLE_DATA_FILE01 = 8241
        ERR_READ_ANY_STYLE_ONE_DATA_FILE = 8260
        ERR_CONVERT_MANAGEMENTINFO = 8280
    End Enum

    ''' <summary>
    ''' This is a Byte enumeration, so a flag stored with it takes one byte. Its DELETE_DATA is 1,
    ''' while NSD_MASTERDATA_DELETE_STYLE.DELETE_DATA is -1, so the two cannot be converted into
    ''' each other by value, and -1 does not fit in a Byte at all.
    ''' </summary>
    Public Enum NSD_DATA_DELETE As Byte
        OK_DATA = 0
        DELETE_DATA = 1
    End Enum

    ''' <summary>
    ''' STYLE_UNKNOWN is 0, so a new field of this type reads as unknown until it is set.
    ''' </summary>
    Public Enum NSD_DATA_TABLE_STYLE As Integer
        STYLE_UNKNOWN = 0
        STYLE_MANAGEMENT = 1
        STYLE_MASTER = 2
        STYLE_DENPYOU = 3
        STYLE_LINK = 4
        STYLE_ITEM = 5
    End Enum

    ''' <summary>
    ''' Values rise 0, 10, 30, 90, 100 with gaps between them, and USE_ALL is above every other
    ''' member.
    ''' </summary>
    Public Enum NSD_DATA_USE_KIND As Integer
        USE_UNKNOWN = 0
        USE_OK = 10
        USE_STOP = 30
        USE_DELETE = 90
        ''' <summary>
        ''' USE_LASTNO has the same value, 90, as USE_DELETE, so the two are equal in any comparison
        ''' or Select Case, and ToString on 90 may return either name.
        ''' </summary>
        USE_LASTNO = 90
        USE_ALL = 100
    End Enum

    ''' <summary>
    ''' Zero is STYLE_UNKNOWN, so an unset value reads as neither link form.
    ''' </summary>
    Public Enum NSD_DENPYOU_DATA_LINK_STYLE As Integer
        STYLE_UNKNOWN = 0
        STYLE_HEAD_DATA_IN_MEISAI_ID = 1
        STYLE_LINK_TABLE = 2
    End Enum

    ''' <summary>
    ''' The four known styles are 1 to 4, and 0 stays as the unset value.
    ''' </summary>
    Public Enum NSD_DENPYOU_DATA_STYLE As Integer
        STYLE_UNKNOWN = 0
        STYLE_ONE_DATA = 1
        STYLE_ONE_ANY_STYLE_DATA = 2
        STYLE_HEAD_MEISAI = 3
        STYLE_HEAD_MEISAI_ANY_STYLE = 4
    End Enum

    ''' <summary>
    ''' Members 1 to 16 are separate bits. STYLE_MASK (65535) keeps the low 16 bits, and STYLE_ECode
    ''' (65536) is the first bit above it. For example, STYLE_YM5 Or STYLE_ECode gives 65540; And
    ''' STYLE_MASK returns 4, and And STYLE_ECode is nonzero.
    ''' </summary>
    Public Enum NSD_DENPYOU_NO_STYLE As Integer
        STYLE_NO = 1
        STYLE_YM4 = 2
        STYLE_YM5 = 4
        STYLE_Year6 = 8
        STYLE_Year7 = 16
        STYLE_MASK = 65535
        STYLE_ECode = 65536
    End Enum

    ''' <summary>
    ''' Declared Friend, so only code in the same assembly can use it.
    ''' </summary>
    Friend Enum NSD_EACH_TIME_FILE_OPEN_CLOSE As Integer
        NOT_OPEN_CLOSE = 0
        NOT_CLIENT_CLOSE = 1
        OPEN_CLOSE = 2
    End Enum

    ''' <summary>
    ''' File_Management is 0 here and also 0 in NSD_FILE_NO, but the two belong to separate
    ''' enumerations, so each needs its qualified name.
    ''' </summary>
    Public Enum NSD_FILE_CONTENTS_KIND As Integer
        File_Management = 0
        File_SearchKey = 1
        File_SearchRecode = 2
    End Enum

    Public Enum NSD_FILE_MANAGEMENT_KIND As Integer
        KIND_SERVER = 0
        KIND_CLIANT = 1
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so an unset 0 matches no member.
    ''' </summary>
    Public Enum NSD_FILE_MANAGEMENT_RECODE_INFO As Integer
        Data_Version = 1
        DataClientVersion = 2
    End Enum

    ''' <summary>
    ''' MaxIndex equals Search_ManagementRecode, so it is the last index, not a count: Dim
    ''' a(MaxIndex) gives six elements, 0 to 5. NSD_FILE_SEARCH_MANAGEMENT_INSERT_INFO uses the same
    ''' numbers.
    ''' </summary>
    Friend Enum NSD_FILE_MANAGEMENT_SEARCH_INFO As Integer
        Search_Key = 0
        Search_Link = 1
        Search_Sub = 2
        Search_Sub_Delete = 3
        Search_Mirror = 4
        Search_ManagementRecode = 5
        MaxIndex = 5
    End Enum

    ''' <summary>
    ''' File_UnKnown (-1) lies outside every family. Master n (1 to 20) is 9+n and its delete file
    ''' is 29+n. Its search family k is 200+20k+(n-1), where k runs 0 to 6 in the order
    ''' SearchManagement, Search, SearchLink, SearchSub, SearchSubDelete, SearchMirror, SearchS.
    ''' Example: File_Master_05 is 14, File_MasterDelete_05 is 34 and File_Master_SearchLink_05 is
    ''' 240+4 = 244.
    ''' </summary>
    Public Enum NSD_FILE_NO As Integer
        File_UnKnown = -1
        File_Management = 0
        File_ClientManagement = 1
        File_Master_01 = 10
        File_Master_02 = 11
        File_Master_03 = 12
        File_Master_04 = 13
        File_Master_05 = 14
        File_Master_06 = 15
        File_Master_07 = 16
        File_Master_08 = 17
        File_Master_09 = 18
        File_Master_10 = 19
        File_Master_11 = 20
        File_Master_12 = 21
        File_Master_13 = 22
        File_Master_14 = 23
        File_Master_15 = 24
        File_Master_16 = 25
        File_Master_17 = 26
        File_Master_18 = 27
        File_Master_19 = 28
        File_Master_20 = 29
        ''' <summary>
        ''' Each delete file is its master number plus 20, so 10 to 29 map to 30 to 49.
        ''' </summary>
        File_MasterDelete_01 = 30
        File_MasterDelete_02 = 31
        File_MasterDelete_03 = 32
        File_MasterDelete_04 = 33
        File_MasterDelete_05 = 34
        File_MasterDelete_06 = 35
        File_MasterDelete_07 = 36
        File_MasterDelete_08 = 37
        File_MasterDelete_09 = 38
        File_MasterDelete_10 = 39
        File_MasterDelete_11 = 40
        File_MasterDelete_12 = 41
        File_MasterDelete_13 = 42
        File_MasterDelete_14 = 43
        File_MasterDelete_15 = 44
        File_MasterDelete_16 = 45
        File_MasterDelete_17 = 46
        File_MasterDelete_18 = 47
        File_MasterDelete_19 = 48
        File_MasterDelete_20 = 49
        ''' <summary>
        ''' Each tanka file takes an even number and its delete file the next odd one: 60/61, 62/63,
        ''' 64/65.
        ''' </summary>
        File_CustomerGoodsTanka01 = 60
        File_CustomerGoodsTankaDelete01 = 61
        File_CustomerGoodsTanka02 = 62
        File_CustomerGoodsTankaDelete02 = 63
        File_CustomerGoodsTanka03 = 64
        File_CustomerGoodsTankaDelete03 = 65
        ''' <summary>
        ''' Head files 70 to 73 have delete files 5 higher (75 to 78), while meisai files use the
        ''' even/odd pairing from 80 to 87.
        ''' </summary>
        File_DenpyouHead01 = 70
        File_DenpyouHead02 = 71
        File_DenpyouHead03 = 72
        File_DenpyouHead04 = 73
        File_DenpyouHeadDelete01 = 75
        File_DenpyouHeadDelete02 = 76
        File_DenpyouHeadDelete03 = 77
        File_DenpyouHeadDelete04 = 78
        File_DenpyouMeisai01 = 80
        File_DenpyouMeisaiDelete01 = 81
        File_DenpyouMeisai02 = 82
        File_DenpyouMeisaiDelete02 = 83
        File_DenpyouMeisai03 = 84
        File_DenpyouMeisaiDelete03 = 85
        File_DenpyouMeisai04 = 86
        File_DenpyouMeisaiDelete04 = 87
        ''' <summary>
        ''' Seikyu print files follow the same even/odd pairing: 90/91, 92/93, 94/95.
        ''' </summary>
        File_SeikyuPrintInfo01 = 90
        File_SeikyuPrintInfoDelete01 = 91
        File_SeikyuPrintInfo02 = 92
        File_SeikyuPrintInfoDelete02 = 93
        File_SeikyuPrintInfo03 = 94
        File_SeikyuPrintInfoDelete03 = 95
        ''' <summary>
        ''' City and Oaza each have one file with its delete file one above: 100/101 and 105/106.
        ''' </summary>
        File_CityInfo01 = 100
        File_CityInfoDelete01 = 101
        File_OazaTownsInfo01 = 105
        File_OazaTownsDelete01 = 106
        ''' <summary>
        ''' The master search families start here and take 20 numbers each, up to SearchS at 320 to
        ''' 339.
        ''' </summary>
        File_Master_SearchManagement_01 = 200
        File_Master_SearchManagement_02 = 201
        File_Master_SearchManagement_03 = 202
        File_Master_SearchManagement_04 = 203
        File_Master_SearchManagement_05 = 204
        File_Master_SearchManagement_06 = 205
        File_Master_SearchManagement_07 = 206
        File_Master_SearchManagement_08 = 207
        File_Master_SearchManagement_09 = 208
        File_Master_SearchManagement_10 = 209
        File_Master_SearchManagement_11 = 210
        File_Master_SearchManagement_12 = 211
        File_Master_SearchManagement_13 = 212
        File_Master_SearchManagement_14 = 213
        File_Master_SearchManagement_15 = 214
        File_Master_SearchManagement_16 = 215
        File_Master_SearchManagement_17 = 216
        File_Master_SearchManagement_18 = 217
        File_Master_SearchManagement_19 = 218
        File_Master_SearchManagement_20 = 219
        File_Master_Search_01 = 220
        File_Master_Search_02 = 221
        File_Master_Search_03 = 222
        File_Master_Search_04 = 223
        File_Master_Search_05 = 224
        File_Master_Search_06 = 225
        File_Master_Search_07 = 226
        File_Master_Search_08 = 227
        File_Master_Search_09 = 228
        File_Master_Search_10 = 229
        File_Master_Search_11 = 230
        File_Master_Search_12 = 231
        File_Master_Search_13 = 232
        File_Master_Search_14 = 233
        File_Master_Search_15 = 234
        File_Master_Search_16 = 235
        File_Master_Search_17 = 236
        File_Master_Search_18 = 237
        File_Master_Search_19 = 238
        File_Master_Search_20 = 239
        File_Master_SearchLink_01 = 240
        File_Master_SearchLink_02 = 241
        File_Master_SearchLink_03 = 242
        File_Master_SearchLink_04 = 243
        File_Master_SearchLink_05 = 244
        File_Master_SearchLink_06 = 245
        File_Master_SearchLink_07 = 246
        File_Master_SearchLink_08 = 247
        File_Master_SearchLink_09 = 248
        File_Master_SearchLink_10 = 249
        File_Master_SearchLink_11 = 250
        File_Master_SearchLink_12 = 251
        File_Master_SearchLink_13 = 252
        File_Master_SearchLink_14 = 253
        File_Master_SearchLink_15 = 254
        File_Master_SearchLink_16 = 255
        File_Master_SearchLink_17 = 256
        File_Master_SearchLink_18 = 257
        File_Master_SearchLink_19 = 258
        File_Master_SearchLink_20 = 259
        File_Master_SearchSub_01 = 260
        File_Master_SearchSub_02 = 261
        File_Master_SearchSub_03 = 262
        File_Master_SearchSub_04 = 263
        File_Master_SearchSub_05 = 264
        File_Master_SearchSub_06 = 265
        File_Master_SearchSub_07 = 266
        File_Master_SearchSub_08 = 267
        File_Master_SearchSub_09 = 268
        File_Master_SearchSub_10 = 269
        File_Master_SearchSub_11 = 270
        File_Master_SearchSub_12 = 271
        File_Master_SearchSub_13 = 272
        File_Master_SearchSub_14 = 273
        File_Master_SearchSub_15 = 274
        File_Master_SearchSub_16 = 275
        File_Master_SearchSub_17 = 276
        File_Master_SearchSub_18 = 277
        File_Master_SearchSub_19 = 278
        File_Master_SearchSub_20 = 279
        File_Master_SearchSubDelete_01 = 280
        File_Master_SearchSubDelete_02 = 281
        File_Master_SearchSubDelete_03 = 282
        File_Master_SearchSubDelete_04 = 283
        File_Master_SearchSubDelete_05 = 284
        File_Master_SearchSubDelete_06 = 285
        File_Master_SearchSubDelete_07 = 286
        File_Master_SearchSubDelete_08 = 287
        File_Master_SearchSubDelete_09 = 288
        File_Master_SearchSubDelete_10 = 289
        File_Master_SearchSubDelete_11 = 290
        File_Master_SearchSubDelete_12 = 291
        File_Master_SearchSubDelete_13 = 292
        File_Master_SearchSubDelete_14 = 293
        File_Master_SearchSubDelete_15 = 294
        File_Master_SearchSubDelete_16 = 295
        File_Master_SearchSubDelete_17 = 296
        File_Master_SearchSubDelete_18 = 297
        File_Master_SearchSubDelete_19 = 298
        File_Master_SearchSubDelete_20 = 299
        File_Master_SearchMirror_01 = 300
        File_Master_SearchMirror_02 = 301
        File_Master_SearchMirror_03 = 302
        File_Master_SearchMirror_04 = 303
        File_Master_SearchMirror_05 = 304
        File_Master_SearchMirror_06 = 305
        File_Master_SearchMirror_07 = 306
        File_Master_SearchMirror_08 = 307
        File_Master_SearchMirror_09 = 308
        File_Master_SearchMirror_10 = 309
        File_Master_SearchMirror_11 = 310
        File_Master_SearchMirror_12 = 311
        File_Master_SearchMirror_13 = 312
        File_Master_SearchMirror_14 = 313
        File_Master_SearchMirror_15 = 314
        File_Master_SearchMirror_16 = 315
        File_Master_SearchMirror_17 = 316
        File_Master_SearchMirror_18 = 317
        File_Master_SearchMirror_19 = 318
        File_Master_SearchMirror_20 = 319
        File_Master_SearchS_01 = 320
        File_Master_SearchS_02 = 321
        File_Master_SearchS_03 = 322
        File_Master_SearchS_04 = 323
        File_Master_SearchS_05 = 324
        File_Master_SearchS_06 = 325
        File_Master_SearchS_07 = 326
        File_Master_SearchS_08 = 327
        File_Master_SearchS_09 = 328
        File_Master_SearchS_10 = 329
        File_Master_SearchS_11 = 330
        File_Master_SearchS_12 = 331
        File_Master_SearchS_13 = 332
        File_Master_SearchS_14 = 333
        File_Master_SearchS_15 = 334
        File_Master_SearchS_16 = 335
        File_Master_SearchS_17 = 336
        File_Master_SearchS_18 = 337
        File_Master_SearchS_19 = 338
        File_Master_SearchS_20 = 339
        ''' <summary>
        ''' City (360 to 365) and Oaza (370 to 375) each have six search files in the same suffix
        ''' order, one number apart.
        ''' </summary>
        File_CityInfo01_Search = 360
        File_CityInfo01_SearchLink = 361
        File_CityInfo01_SearchSub = 362
        File_CityInfo01_SearchSubDelete = 363
        File_CityInfo01_SearchM = 364
        File_CityInfo01_SearchS = 365
        File_OazaTownsInfo01_Search = 370
        File_OazaTownsInfo01_SearchLink = 371
        File_OazaTownsInfo01_SearchSub = 372
        File_OazaTownsInfo01_SearchSubDelete = 373
        File_OazaTownsInfo01_SearchM = 374
        File_OazaTownsInfo01_SearchS = 375
        ''' <summary>
        ''' Denpyou head search family k for head n (1 to 4) is 400+10k+(n-1), with k in the same
        ''' order as the master families. Example: File_DenpyouHead_SearchMirror_03 is 400+50+2 =
        ''' 452.
        ''' </summary>
        File_DenpyouHead_SearchManagement_01 = 400
        File_DenpyouHead_SearchManagement_02 = 401
        File_DenpyouHead_SearchManagement_03 = 402
        File_DenpyouHead_SearchManagement_04 = 403
        File_DenpyouHead_Search_01 = 410
        File_DenpyouHead_Search_02 = 411
        File_DenpyouHead_Search_03 = 412
        File_DenpyouHead_Search_04 = 413
        File_DenpyouHead_SearchLink_01 = 420
        File_DenpyouHead_SearchLink_02 = 421
        File_DenpyouHead_SearchLink_03 = 422
        File_DenpyouHead_SearchLink_04 = 423
        File_DenpyouHead_SearchSub_01 = 430
        File_DenpyouHead_SearchSub_02 = 431
        File_DenpyouHead_SearchSub_03 = 432
        File_DenpyouHead_SearchSub_04 = 433
        File_DenpyouHead_SearchSubDelete_01 = 440
        File_DenpyouHead_SearchSubDelete_02 = 441
        File_DenpyouHead_SearchSubDelete_03 = 442
        File_DenpyouHead_SearchSubDelete_04 = 443
        File_DenpyouHead_SearchMirror_01 = 450
        File_DenpyouHead_SearchMirror_02 = 451
        File_DenpyouHead_SearchMirror_03 = 452
        File_DenpyouHead_SearchMirror_04 = 453
        File_DenpyouHead_SearchS_01 = 460
        File_DenpyouHead_SearchS_02 = 461
        File_DenpyouHead_SearchS_03 = 462
        File_DenpyouHead_SearchS_04 = 463
        ''' <summary>
        ''' MAX_Index (1024) is above every file number here, the largest being 463. A table indexed
        ''' 0 to MAX_Index therefore has a slot for every member except File_UnKnown.
        ''' </summary>
        MAX_Index = 1024

        ''' <summary>
        ''' SetMasterDefaltFileNoが使う名前: 台帳 File_Master_01～20 と、その検索・削除ファイルの系列
        ''' </summary>
        File_Master_StaffMaster_M = File_Master_01
        ''' <summary>
        ''' Each alias takes its value from an existing member, so it is the same number. ToString
        ''' on 10 may return File_Master_01 or File_Master_StaffMaster_M.
        ''' </summary>
        File_Master_CustomerMaster_M = File_Master_20
        File_Master_StaffMaster_SRM = File_Master_SearchManagement_01
        File_Master_StaffMaster_SRD = File_Master_Search_01
        File_Master_StaffMaster_SRL = File_Master_SearchLink_01
        File_Master_StaffMaster_SRS = File_Master_SearchSub_01
        File_Master_StaffMaster_SRSD = File_Master_SearchSubDelete_01
        File_Master_StaffMaster_SRDM = File_Master_SearchMirror_01
        File_Master_StaffMaster_SRDS = File_Master_SearchS_01
        File_Master_StaffMaster_MD = File_MasterDelete_01
        ''' <summary>
        ''' SetMasterDefaltFileNoが使う名前: 伝票 File_DenpyouHead01～04 と、その検索・削除ファイルの系列
        ''' </summary>
        File_Master_ViewStaffName = File_DenpyouHead01
        ''' <summary>
        ''' File_Master_ViewCustomerName is 73, the same as File_DenpyouHead04. The _SRM to _MD
        ''' aliases below point only into the 01 family.
        ''' </summary>
        File_Master_ViewCustomerName = File_DenpyouHead04
        File_Master_ViewStaffName_SRM = File_DenpyouHead_SearchManagement_01
        File_Master_ViewStaffName_SRD = File_DenpyouHead_Search_01
        File_Master_ViewStaffName_SRL = File_DenpyouHead_SearchLink_01
        File_Master_ViewStaffName_SRS = File_DenpyouHead_SearchSub_01
        File_Master_ViewStaffName_SRSD = File_DenpyouHead_SearchSubDelete_01
        File_Master_ViewStaffName_SRDM = File_DenpyouHead_SearchMirror_01
        File_Master_ViewStaffName_SRDS = File_DenpyouHead_SearchS_01
        File_Master_ViewStaffName_MD = File_DenpyouHeadDelete01
    End Enum

    Public Enum NSD_FILE_READ_WRITE As Integer
        FILE_READ = 0
        FILE_WRITE = 1
    End Enum

    ''' <summary>
    ''' Add_NewData and Search_Key are both 0, so they cannot be told apart as values.
    ''' </summary>
    Friend Enum NSD_FILE_SEARCH_MANAGEMENT_INSERT_INFO As Integer
        Add_NewData = 0
        Search_Key = 0
        Search_Link = 1
        Search_Sub = 2
        Search_Sub_Delete = 3
        Search_Mirror = 4
        Search_ManagementRecode = 5
        MaxIndex = 5
    End Enum

    ''' <summary>
    ''' MAX_Index is 1, the same as STATE_CLIENT. STATE_BOTH (2) lies above it, so a loop from 0 To
    ''' MAX_Index visits only the server and client states.
    ''' </summary>
    Public Enum NSD_FILE_STATE As Integer
        STATE_SERVER = 0
        STATE_CLIENT = 1
        STATE_BOTH = 2
        MAX_Index = 1
    End Enum

    Public Enum NSD_FILE_WRITE_PROCESSING_STYLE As Integer
        Normal_Processing = 0
        Asynchronous_Processing = 1
    End Enum

    ''' <summary>
    ''' DELETE_DATA is -1 here, not 1 as in the Byte NSD_DATA_DELETE, so the two enumerations must
    ''' not be mixed by value.
    ''' </summary>
    Public Enum NSD_MASTERDATA_DELETE_STYLE As Integer
        OK_DATA = 0
        DELETE_DATA = -1
    End Enum

    ''' <summary>
    ''' The five choices 0 to 4 are plain numbers, not bits. NOT_OK and NOT_DELETE are values of
    ''' their own, not OK_ONLY or DELETE_ONLY combined with anything.
    ''' </summary>
    Public Enum NSD_MASTER_READ_STYLE As Integer
        ALL = 0
        OK_ONLY = 1
        DELETE_ONLY = 2
        NOT_OK = 3
        NOT_DELETE = 4
    End Enum

    ''' <summary>
    ''' Each value is the power of ten in its member's name. For example, BLOCK_1000 is 3 and 10^3
    ''' is 1000.
    ''' </summary>
    Friend Enum NSD_SEARCH_BLOCK_UNIT As Integer
        BLOCK_1 = 0
        BLOCK_10 = 1
        BLOCK_100 = 2
        BLOCK_1000 = 3
    End Enum

    ''' <summary>
    ''' The three choices 0 to 2 say whether the starting record is included in a before/after
    ''' fetch.
    ''' </summary>
    Public Enum NSD_SEARCH_DATA_BEFORE_AFTER_GET_STYLE As Integer
        CALL_DATA_INCLUDES = 0
        CALL_DATA_NOT_INCLUDES = 1
        CALL_DATA_NOT_DATA_INCLUDES = 2
    End Enum

    Friend Enum NSD_SEARCH_DATA_KIND As Integer
        SEARCH_DATA = 0
        DISP_DATA = 1
    End Enum

    Public Enum NSD_SEARCH_DATA_STYLE As Integer
        STYLE_NORMAL = 0
        STYLE_TEL = 1
    End Enum

    ''' <summary>
    ''' DATA_LAST is -1, so value order differs from position order. A test such as &gt; DATA_FIRST
    ''' would place DATA_LAST before the first.
    ''' </summary>
    Public Enum NSD_SEARCH_GET_DATA_NO_STYLE As Integer
        DATA_FIRST = 0
        DATA_SELECT_NO = 1
        DATA_LAST = -1
        DATA_FIRST_TO_SELECT_NO = 2
    End Enum

    ''' <summary>
    ''' Every not-found outcome is negative, the two found outcomes are positive, and no member is
    ''' 0, so an unset result matches none of them.
    ''' </summary>
    Public Enum NSD_SEARCH_GET_DATA_RESULT As Integer
        RESULT_UNKNOWN = -1
        NOT_DATA = -2
        NOT_BEFORE_DATA = -3
        NOT_AFTER_DATA = -4
        NOT_SEARCH_DATA = -5
        FIRST_DATA = 1
        LAST_DATA = 2
    End Enum

    ''' <summary>
    ''' The ten basic members from GET_LT to GET_LAST_EQUAL are distinct bits and GET_EQUAL is 0.
    ''' The search code compares only the low 16 bits of a style, so every other member is a name
    ''' for one of the basic members (the same comparison under the name its search code uses) or
    ''' a number of its own below 65536. Only GET_ALL_LARGE is tested as a bit with And.
    ''' </summary>
    Public Enum NSD_SEARCH_GET_STYLE As Integer
        ''' <summary>
        ''' GET_EQUAL is 0, so it can never be detected with And, because any style And 0 is 0; it
        ''' can only be compared for equality.
        ''' </summary>
        GET_EQUAL = 0
        GET_LT = 1
        GET_GT = 2
        GET_LT_EQUAL = 4
        GET_GT_EQUAL = 8
        GET_NOT_EQUAL = 16
        GET_CONTAIN = 32
        GET_NOTCONTAIN = 64
        GET_FIRST_EQUAL = 128
        GET_LAST_EQUAL = 256
        ''' <summary>
        ''' GET_ALL_LARGE is &amp;H10000, just above the low 16 bits. For example, GET_GT_EQUAL Or
        ''' GET_ALL_LARGE is 65544; 65544 And 65535 gives back 8, and And 65536 is nonzero.
        ''' </summary>
        GET_ALL_LARGE = 65536

        ''' <summary>一致(比較結果 0)</summary>
        EQUAL = GET_EQUAL
        ''' <summary>小さい(比較結果 -1)</summary>
        SMALL = GET_LT
        ''' <summary>大きい(比較結果 1)</summary>
        GREATER = GET_GT
        ''' <summary>一致か小さい(比較結果 -1,0)</summary>
        SMALLER_OVER = GET_LT_EQUAL
        ''' <summary>一致か大きい(比較結果 0,1)</summary>
        GREATER_UNDER = GET_GT_EQUAL
        ''' <summary>完全一致</summary>
        GET_ALL_MATCH = GET_EQUAL
        ''' <summary>全体が小さい</summary>
        GET_ALL_SMALL = GET_LT
        ''' <summary>一致か小さい</summary>
        GET_PART_SMALL_MATCH = GET_LT_EQUAL
        ''' <summary>一致か大きい</summary>
        GET_PART_LARGE_MATCH = GET_GT_EQUAL
        ''' <summary>含まない</summary>
        GET_NOT_CONTAIN = GET_NOTCONTAIN
        ''' <summary>先頭一致(StartsWith)</summary>
        GET_START_CONTAIN = GET_FIRST_EQUAL
        ''' <summary>後方一致(EndsWith)</summary>
        GET_END_CONTAIN = GET_LAST_EQUAL
        ''' <summary>含む(全件を順に調べる)</summary>
        GET_BLN_LIKE = GET_CONTAIN
        ''' <summary>先頭一致(全件を順に調べる)</summary>
        GET_BLN_START_WITH = GET_FIRST_EQUAL
        ''' <summary>
        ''' These numbered styles are not single bits, so combining them with a basic bit can turn
        ''' them into another member. For example, 1001 Or GET_GT (2) is 1003, which is
        ''' GET_BLN_LIKE_NEW_NUMBER_UNSET_LARGE.
        ''' </summary>
        GET_BLN_LIKE_LARGE = 1001
        GET_BLN_LIKE_LARGE_EQUAL = 1002
        GET_BLN_LIKE_NEW_NUMBER_UNSET_LARGE = 1003
        ''' <summary>部分一致の文字列検索(最初の一致を順に探す)</summary>
        GET_ANYSTRING_PARTIAL_SEARCH = GET_CONTAIN
        ''' <summary>前方一致の文字列検索(最初の一致を順に探す)</summary>
        GET_ANYSTRING_FORWARD_SEARCH = GET_FIRST_EQUAL
        ''' <summary>
        ''' The string and regular-expression styles take the run 1101 to 1103.
        ''' </summary>
        GET_ANYSTRING_SEARCH = 1101
        GET_REGULAR_EXPRESSION = 1102
        GET_REG_SELECT_MODEL_CODE = 1103
        ''' <summary>特殊比較(SearchKeySpecialCompeaで判定する)</summary>
        GET_KEY_PART_THROW = 1201
        ''' <summary>
        ''' The special comparison styles run consecutively from 1201 to 1205, so each is a distinct
        ''' value that stays below 65536.
        ''' </summary>
        GET_PART_THROW = 1202
        GET_PART_REVERSE = 1203
        GET_SPECIAL_KEY_COMPEA1 = 1204
        GET_SPECIAL_KEY_COMPEA2 = 1205
        ''' <summary>前後データ取得の向き</summary>
        STYLE_EQUAL = 2001
        ''' <summary>
        ''' The 2000s hold three runs, 2001 to 2005, 2101 to 2105 and 2200 to 2204. All are below
        ''' 65536, so adding GET_ALL_LARGE does not overlap them.
        ''' </summary>
        STYLE_UP = 2002
        STYLE_DOWN = 2003
        STYLE_EQUAL_UP = 2004
        STYLE_EQUAL_DOWN = 2005
        STYLE_IDENTIFY_SAME_DATA = 2101
        STYLE_IDENTIFY_DATA_BEFORE = 2102
        STYLE_IDENTIFY_DATA_AFTER = 2103
        STYLE_CONTAINS_DATA_NO_CONTAINS = 2104
        STYLE_NO_CONTAINS_DATA_CONTAINS_AFTER = 2105
        STYLE_AUTO = 2200
        STYLE_SPECIAL_CONTAINS_DATA_NO_CONTAINS = 2201
        STYLE_SPECIAL_BEFORE_NO_CONTAINS_DATA_CONTAINS_AFTER = 2202
        STYLE_SPECIAL_FIRST_END = 2203
        STYLE_SPECIAL_IDENTIFY_SAME_DATA = 2204
        ''' <summary>改定分の取得</summary>
        REVISION_DATA_DOWN = 2301
        ''' <summary>
        ''' The revision styles take the run 2301 to 2305.
        ''' </summary>
        REVISION_DATA_EQUAL = 2302
        REVISION_DATA_UP = 2303
        REVISION_ALL_DOWN = 2304
        REVISION_ALL_UP = 2305
    End Enum

    ''' <summary>
    ''' 検索キー比較の並び順(SearchKeyCompeaの比較項目番号に渡す)
    ''' </summary>
    Public Enum NSD_SORT_KEY_STYLE As Integer
        ''' <summary>
        ''' SORT_ASC takes its value from NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC at compile
        ''' time, so the two always stay equal.
        ''' </summary>
        SORT_ASC = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC
    End Enum

    ''' <summary>
    ''' The two choices are 0 and 1, so an unset value reads as STYLE_SMALL.
    ''' </summary>
    Public Enum NSD_SEARCH_GET_STYLE_LARGE_SAMLL As Integer
        STYLE_SMALL = 0
        STYLE_LARGE = 1
    End Enum

#End Region

#Region "Searchイベント"

    ''' <summary>
    ''' サーチキー１行分
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="ObjRef_SearchKeyInfo">サーチキー１行分のオブジェクト</param>
    Public Delegate Sub SearchGetOneDataEventHandler(ByRef sender As Object, ByRef ObjRef_SearchKeyInfo As NSD_DATA_SearchKeyInfo)

    ''' <summary>
    ''' サーチキー１行分
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="ObjRef_RefreshKeyInfo">サーチキー１行分のオブジェクト</param>
    Public Delegate Sub SearchKeyRefreshOneDataEventHandler(ByRef sender As Object, ByRef ObjRef_RefreshKeyInfo As NSD_DATA_RefreshSearchKeyInfo)

    ''' <summary>
    ''' データ行チェック処理
    ''' </summary>
    ''' <param name="sender">イベント発生元のオブジェクト</param>
    ''' <param name="ObjRef_SearchOneDataCheckInfo">テーブルデータ行と検索文字引数</param>
    Public Delegate Sub SearchOneDataCheckEventHandler(ByRef sender As Object, ByRef ObjRef_SearchOneDataCheckInfo As NSD_SEARCH_ONE_DATA_CHECK_INFO)

#End Region

End Class
