Imports ZENNENO

Namespace AppGlobals
''' <summary>
''' All members of a Module are shared, so every form reads and writes the same single copy for the
''' life of the process. Nothing here locks, so use from a background thread needs its own
''' synchronization. Because the module sits in AppGlobals, code importing that namespace can use
''' these names without the GlobalState prefix. A same-named member in another module of the
''' namespace then makes the reference ambiguous.
''' </summary>
Module GlobalState

    ''' <summary>
    ''' Values here persist until the process ends. This module has no reset routine, so a new
    ''' session inherits whatever the previous one left.
    ''' </summary>
    Public logQueries  As Boolean = False
    Public Flag1  As Boolean = True
    Public Flag2  As Boolean = False

    Public LongValue1  As Long = 0
    Public Number1  As Integer = 0
    Public Number2  As Integer = 0
    Public Number3  As Integer = 0
    Public Number4  As Integer = 0
    Public Text1  As String = ""
    Public Text2  As String = ""
    Public Text3  As String = ""
    Public Number5  As Integer = 0
    Public Number6  As Integer = 0
    Public Text4  As String = ""
    Public Number7  As Integer = 0
    Public Flag3  As Boolean = False
    Public Flag4  As Boolean = False

    Public Text5  As String = ""
    Public Text6  As String = ""
    Public Text7  As String = ""
    Public Text8  As String = ""

    Public Text9  As String = ""
    Public Text10  As String = ""
    Public Text11  As String = ""
    Public Text12  As String = ""
    Public Text13  As String = ""

    Public Flag5  As Boolean = False
    Public Text14  As String = ""

    Public LongValue2  As Long = 0
    Public LongValue3  As Long = 0

    Public Flag6  As Boolean = False
    Public Flag7  As Boolean = False

    Public Text15  As String = ""
    Public Text16  As String = ""
    Public Text17  As String = ""
    Public Text18  As String = ""
    Public Text19  As String = ""
    Public Text20  As String = ""
    Public Text21  As String = ""
    Public LongValue4  As Long = 0
    Public Flag8  As Boolean = False
    Public LongValue5  As Long = 0
    Public LongValue6  As Long = 0

    Public Text22  As String = ""
    Public Text23  As String = ""
    Public Flag9  As Boolean = False
    ''' <summary>
    ''' Holds only a reference. Nothing in this module clears it when the form closes, so check both
    ''' Is Nothing and IsDisposed before reusing the window.
    ''' </summary>
    Public DriverLocationForm  As frm_7_기사위치확인 = Nothing
    ''' <summary>
    ''' Date and DateTime are the same type. With no initializer this and DateValue2 start at
    ''' Date.MinValue, 1/1/0001 00:00:00, not Nothing.
    ''' </summary>
    Public DateValue1  As DateTime
    Public Number8  As Integer
    Public DateValue2  As Date
    Public Number9  As Integer

    Public Number10  As Integer = 0

    Public Text24  As String = ""
    Public Flag10  As Boolean = False
    Public Number11  As Integer = 0
    Public Text25  As String = ""
    Public Flag11  As Boolean = False
    Public Number12  As Integer = 0
    Public Number13  As Integer = 0
    Public Text26  As String = ""
    Public Flag12  As Boolean = False
    Public Number14  As Integer = 0

    ''' <summary>
    ''' DealerAdminFormAlt and DealerAdminFormSecondary have this same type but are separate slots.
    ''' Assigning one does not affect the others.
    ''' </summary>
    Public DealerAdminForm  As frm_0_0대리점관리자용 = Nothing
    Public Flag13  As Boolean = False

    Public Number15  As Integer = 0
    Public Number16  As Integer = 0
    Public Flag14  As Boolean = False
    Public Flag15  As Boolean = False
    Public Flag16  As Boolean = False
    Public Flag17  As Boolean = False
    Public Number17  As Integer = 1

    Public Number18  As Integer = 0
    Public Number19  As Integer = 0
    Public Number20  As Integer = 0
    Public Number21  As Integer = 0

    Public Flag18  As Boolean = False
    Public DealerAdminFormAlt  As frm_0_0대리점관리자용 = Nothing
    ''' <summary>
    ''' MessageSendFormAlt is a second, independent slot of this type. The Nothing and IsDisposed
    ''' checks apply to each.
    ''' </summary>
    Public MessageSendForm  As frm_1_메세지전송_240924 = Nothing
    Public LongValue7  As Long = 0
    Public LongValue8  As Long = 0
    Public Flag19  As Boolean = False
    Public LongValue9  As Long = 0
    Public LongValue10  As Long = 0
    Public Flag20  As Boolean = False

    Public Flag21  As Boolean = False
    ''' <summary>
    ''' No initializer, so this is Nothing while neighbouring strings are "".
    ''' </summary>
    Public Text27  As String

    Public Number22  As Integer = 0

    Public Flag22  As Boolean = False

    Public Number23  As Integer = 0

    Public LongValue11  As Long = 0

    Public Text28  As String
    Public Text29  As String = ""

    Public Text30  As String = ""
    Public Flag23  As Boolean = False
    Public Number24  As Integer = 0

    Public LongValue12  As Long = 0
    Public LongValue13  As Long = 0
    Public LongValue14  As Long = 0
    Public LongValue15  As Long = 0
    Public LongValue16  As Long = 0
    Public LongValue17  As Long = 0

    Public Text31  As String = ""
    Public Text32  As String = ""

    Public Flag24  As Boolean = False
    Public Flag25  As Boolean = False
    Public Number25  As Integer = 0
    Public Flag26  As Boolean = False

    Public LongValue18  As Long = 0
    Public Flag27  As Boolean = False
    Public Number26  As Integer = 0
    Public Number27  As Integer = 0
    Public Flag28  As Boolean
    Public Text33  As String
    Public Text34  As String
    Public Number28  As Integer
    Public DateValue3  As Date
    Public Text35  As String

    Public Number29  As Integer
    Public Number30  As Integer

    ''' <summary>
    ''' No initializer, so this is Nothing until set. The = "" comparison in VB treats Nothing as
    ''' empty, but CurrentUser.Length throws NullReferenceException before login code assigns it.
    ''' </summary>
    Public CurrentUser  As String
    Public LongValue19  As Long
    Public LongValue20  As Long
    Public LongValue21  As Long
    Public Text36  As String
    Public Number31  As Integer
    Public Text37  As String
    Public Number32  As Integer

    Public Number33  As Integer
    Public Number34  As Integer
    ''' <summary>
    ''' One of the few fields starting at a value other than 0 or 1. A reset that zeroes fields
    ''' changes its behaviour.
    ''' </summary>
    Public Number35  As Integer = 10

    Public Text38  As String
    Public LongValue22  As Long
    Public LongValue23  As Long
    ''' <summary>
    ''' branchName, DatabaseName and the other strings without an initializer in this block start as
    ''' Nothing, unlike the fields set to "".
    ''' </summary>
    Public branchName  As String
    Public Text39  As String
    Public Text40  As String
    Public DatabaseName  As String
    Public Text41  As String

    Public Flag29  As Boolean
    Public Flag30  As Boolean

    Public Number36  As Integer
    Public Number37  As Integer
    Public Number38  As Integer
    Public LongValue24  As Long
    ''' <summary>
    ''' No initializer, so DelayLevel and BaseDelayLevel start at 0. That is the same as the zero
    ''' defaults of SavedDelay, SelectedDelay and DefaultDelay below.
    ''' </summary>
    Public DelayLevel  As Integer
    Public BaseDelayLevel  As Integer
    Public Flag31  As Boolean
    ''' <summary>
    ''' A date kept as text. No format is enforced here, so comparing two values as strings orders
    ''' them by characters, not by date.
    ''' </summary>
    Public SlipDate  As String
    Public Text42  As String
    Public Number39  As Integer
    Public Text43  As String
    Public Number40  As Integer
    Public Number41  As Integer
    Public Number42  As Integer

    Public Text44  As String
    Public Flag32  As Boolean
    Public Flag33  As Boolean
    Public Flag34  As Boolean
    Public Text45  As String
    Public Text46  As String
    Public Number43  As Integer
    Public Text47  As String
    Public Text48  As String
    Public Text49  As String

    ''' <summary>
    ''' Object fields start as Nothing, and members used through them are late-bound. A wrong member
    ''' name fails only at run time with MissingMemberException.
    ''' </summary>
    Public ObjectValue1  As Object
    Public ObjectValue2  As Object
    Public LongValue25  As Long

    ''' <summary>
    ''' Short ranges from -32,768 to 32,767. Assigning 40,000 from an Integer throws
    ''' OverflowException.
    ''' </summary>
    Public ShortValue1  As Short
    Public ShortValue2  As Short
    Public ShortValue3  As Short
    Public ShortValue4  As Short
    Public ShortValue5  As Short
    Public Text50  As String
    Public ShortValue6  As Short

    Public Text51  As String
    Public Text52  As String
    Public Text53  As String
    Public Text54  As String
    Public Number44  As Integer
    Public Number45  As Integer
    Public Text55  As String
    Public Text56  As String = ""

    Public Number46  As Integer
    Public Number47  As Integer
    Public Number48  As Integer
    Public Number49  As Integer
    Public retryCount  As Integer
    Public Number50  As Integer
    Public Number51  As Integer

    ''' <summary>
    ''' Long keeps totals above Integer's limit. For example, 2,000,000,000 + 500,000,000 =
    ''' 2,500,000,000 fits here but overflows an Integer. Copying this into an Integer variable
    ''' throws OverflowException for anything above 2,147,483,647.
    ''' </summary>
    Public PaymentAmount  As Long
    Public IsConfirmed2  As Boolean

    Public CustomerName  As String
    Public CustomerPhone  As String
    Public DeliveryArea  As String
    Public Text57  As String
    ''' <summary>
    ''' Held as text, not a number, so arithmetic needs an explicit parse. An empty or Nothing value
    ''' will not convert to 0 through CLng.
    ''' </summary>
    Public StoredAmount  As String
    Public Flag35  As Boolean
    Public Text58  As String
    Public Number52  As Integer
    Public Flag36  As Boolean
    Public Number53  As Integer = 0
    Public Number54  As Integer = 0
    Public Text59  As String
    Public Text60  As String
    Public Text61  As String
    Public Text62  As String

    Public Number55  As Integer = 0
    Public Number56  As Integer = 0
    Public Number57  As Integer = 0
    Public Number58  As Integer = 0
    Public Flag37  As Boolean = False
    Public Flag38  As Boolean = False
    Public DealerAdminFormSecondary  As frm_0_0대리점관리자용 = Nothing

    Public multiplier  As Integer = 0
    Public IsConfirmed  As Boolean = False

    Public Number59  As Integer = 0
    Public Number60  As Integer = 0
    Public Number61  As Integer = 0
    Public Number62  As Integer = 1
    Public Text63  As String = ""
    Public Text64  As String = ""

    Public Number63  As Integer = 0
    Public Flag39  As Boolean = False
    Public Flag40  As Boolean = False
    Public Text65  As String

    Public Text66  As String = ""
    Public Text67  As String = ""
    Public Number64  As Integer = 0
    Public LongValue26  As Long = 0
    Public LongValue27  As Long = 0
    Public LongValue28  As Long = 0
    Public Number65  As Integer = 0

    Public Text68  As String = ""
    Public Flag41  As Boolean = False
    Public Text69  As String = ""
    Public Flag42  As Boolean = False
    Public Number66  As Integer = 0
    Public Number67  As Integer = 0

    Public Text70  As String = ""
    Public Text71  As String = ""
    Public Text72  As String = ""
    Public Text73  As String = ""
    Public Text74  As String = ""
    Public Text75  As String = ""
    Public Text76  As String = ""
    Public Text77  As String = ""
    Public Text78  As String = ""
    Public Text79  As String = ""
    Public Text80  As String = ""
    Public Text81  As String = ""
    Public Text82  As String = ""
    Public Text83  As String = ""
    Public Text84  As String = ""
    Public Text85  As String = ""
    Public Text86  As String = ""
    Public Text87  As String = ""
    Public Text88  As String = ""
    Public Text89  As String = ""
    Public Text90  As String = ""
    Public Text91  As String = ""
    Public Text92  As String = ""
    Public Text93  As String = ""
    Public Text94  As String = ""
    Public Text95  As String = ""
    Public Text96  As String = ""
    Public Text97  As String = ""

    Public LongValue29  As Long = 0
    Public Number68  As Integer = 0

    Public LongValue30  As Long = 0
    Public LongValue31  As Long = 0
    Public LongValue32  As Long = 0
    Public LongValue33  As Long = 0
    Public LongValue34  As Long = 0
    Public LongValue35  As Long = 0
    Public LongValue36  As Long = 0
    Public LongValue37  As Long = 0
    Public LongValue38  As Long = 0

    Public LongValue39  As Long = 0
    Public Flag43  As Boolean = False

    Public Number69  As Integer = 0

    Public Text98  As String = ""
    Public Text99  As String = ""
    Public Text100  As String = ""

    Public Number70  As Integer = 0
    Public Text101  As String = ""
    Public SkipForDay  As Boolean = False

    Public Flag44  As Boolean = False
    Public Text102  As String = ""
    Public Text103  As String = ""
    Public Text104  As String = ""

    Public Number71  As Integer = 0
    Public InitialMode  As Integer = 1
    ''' <summary>
    ''' True by default while DelayChanged and DelayEnabled start False. Code reading these before
    ''' any assignment sees that mix.
    ''' </summary>
    Public DelayChosen  As Boolean = True
    Public SavedDelay  As Integer = 0
    Public DelayChanged  As Boolean = False

    Public SelectedDelay  As Integer = 0
    Public DelayEnabled  As Boolean = False

    Public DefaultDelay  As Integer = 0
    Public Number72  As Integer = 0
    Public Number73  As Integer = 0
    Public Number74  As Integer = 0
    Public Number75  As Integer = 0
    Public Text105  As String = ""
    Public LongValue40  As Long = 0
    Public Text106  As String = ""
    Public Flag45  As Boolean = False

    Public Number76  As Integer = 0
    Public Text107  As String = ""
    Public Text108  As String = ""
    Public Number77  As Integer = 0
    Public Number78  As Integer = 0
    Public Number79  As Integer = 0
    Public Text109  As String = ""
    Public Number80  As Integer = 0

    Public Number81  As Integer = 0
    Public Text110  As String = ""
    Public Flag46  As Boolean = False

    Public Number82  As Integer = 0
    Public Number83  As Integer = 0
    Public Text111  As String = ""

    Public LongValue41  As Long = 0
    Public Number84  As Integer = 0
    Public Text112  As String = ""
    Public Number85  As Integer = 0
    Public Number86  As Integer = 0
    Public Number87  As Integer = 0
    Public LongValue42  As Long = 0

    Public Text113  As String = ""
    Public Text114  As String = ""
    Public Flag47  As Boolean = False
    Public Text115  As String = ""
    Public Number88  As Integer = 1

    Public Text116  As String = ""
    Public Number89  As Integer = 0
    Public Number90  As Integer = 0
    Public pastCallsFirst  As Integer = 0
    Public Number91  As Integer = 0
    Public Text117  As String = ""
    ''' <summary>
    ''' This initializer runs when the module is first touched, before Text210's, because shared
    ''' fields initialize in textual order. If GetResourceString throws, the whole module fails with
    ''' TypeInitializationException and no field here can be read.
    ''' </summary>
    Public Text118 As String = StringTable.StringTable.GetResourceString(1326714)
    Public Flag48  As Boolean = False

    Public Flag49  As Boolean = False
    Public Number92  As Integer = 0

    Public Number93  As Integer = 0
    Public Number94  As Integer = 0
    Public Flag50  As Boolean = False
    Public Number95  As Integer = 0

    Public Text119  As String = ""
    Public Number96  As Integer = 0
    ''' <summary>
    ''' Starts as Nothing like the other form slots and is not cleared here when the form closes.
    ''' </summary>
    Public StoreAdminForm  As frm_0_0_상점관리A = Nothing
    Public Flag51  As Boolean = False
    Public Number97  As Integer = 0

    Public Flag52  As Boolean = False
    Public LongValue43  As Long = 0
    Public Flag53  As Boolean = False
    Public MessageSendFormAlt  As frm_1_메세지전송_240924 = Nothing

    Public Text120  As String = ""
    Public Text121  As String = ""

    Public Number98  As Integer = 0
    Public Number99  As Integer = 0
    Public Flag54  As Boolean = False
    Public Number100  As Integer = 0
    Public Text122  As String = ""
    Public PrepaidMode  As Integer = 0
    Public Text123  As String = ""
    Public Text124  As String = ""
    Public Text125  As String = ""
    Public Text126  As String = ""
    Public Text127  As String = ""
    Public LongValue44  As Long = 0
    Public LongValue45  As Long = 0
    Public Number101  As Integer = 0
    Public Number102  As Integer = 1
    Public Text128  As String = ""
    Public Text129  As String = ""
    Public LongValue46  As Long = 0
    Public Number103  As Integer = 0

    Public Text130  As String = ""
    Public Text131  As String = ""
    Public Text132  As String = ""
    Public Number104  As Integer = 0
    Public Text133  As String = ""
    Public Text134  As String = ""
    Public Text135  As String = ""
    Public Text136  As String = ""
    Public Text137  As String = ""
    Public Text138  As String = ""
    Public Text139  As String = ""
    Public Text140  As String = ""
    Public Text141  As String = ""
    Public Number105  As Integer = 0
    Public Text142  As String = ""

    Public Number106  As Integer = 0
    Public Number107  As Integer = 0
    Public Text143  As String = ""
    Public Number108  As Integer = 0

    Public Text144  As String = ""
    Public Text145  As String = ""
    Public Text146  As String = ""

    Public Number109  As Integer = 0
    Public Text147  As String = ""
    Public Number110  As Integer = 0
    Public Number111  As Integer = 0

    Public ownCallSelected  As Integer = 0
    Public Number112  As Integer = 0
    Public Number113  As Integer = 0
    Public Number114  As Integer
    Public Number115  As Integer
    Public Number116  As Integer
    Public Number117  As Integer
    Public Number118  As Integer = 0
    Public Role  As Integer = 1
    ''' <summary>
    ''' Both start as "", not Nothing. Equal values at start do not mean a slip has been loaded.
    ''' </summary>
    Public originalSlipNo  As String = ""
    Public currentSlipNo  As String = ""
    Public Number119  As Integer = 0
    Public Number120  As Integer = 0

    Public Text148  As String = ""
    Public Text149  As String = ""
    Public Text150  As String = ""
    Public Text151  As String = ""
    Public Number121  As Integer = 0
    Public Number122  As Integer = 0
    Public Number123  As Integer = 0
    Public Number124  As Integer = 0

    Public Number125  As Integer = 0
    Public Number126  As Integer = 0
    Public Number127  As Integer = 0
    Public Number128  As Integer = 0
    Public Text152  As String = ""
    Public Text153  As String = ""
    Public Number129  As Integer = 0
    Public SqlKeyword  As String = ""
    Public Number130  As Integer = 0
    Public Number131  As Integer = 0
    Public Text154  As String = ""

    Public Number132  As Integer = 0
    Public Number133  As Integer = 0
    Public Text155  As String = ""
    Public Text156  As String = ""
    Public Text157  As String = ""
    Public Text158  As String = ""
    Public Text159  As String = ""
    Public Number134  As Integer = 0

    Public Number135  As Integer = 0
    Public Number136  As Integer = 0
    Public Text160  As String = ""

    Public Number137  As Integer = 0
    Public Number138  As Integer = 0
    Public Number139  As Integer = 0
    Public Text161  As String = ""
    Public Text162  As String = ""
    Public Text163  As String = ""
    Public Text164  As String = ""
    Public LongValue47  As Long = 0
    Public LongValue48  As Long
    Public LongValue49  As Long
    Public Flag55  As Boolean = False
    Public Text165  As String = ""
    Public Text166  As String = ""
    Public Text167  As String = ""
    Public Text168  As String = ""
    Public Text169  As String = ""
    Public Number140  As Integer = 0
    Public Number141  As Integer = 0
    Public Number142  As Integer = 0
    Public Number143  As Integer = 0
    Public Flag56  As Boolean = False
    Public Text170  As String = ""
    Public Flag57  As Boolean = False
    Public Number144  As Integer = 0
    Public Number145  As Integer = 0
    Public Number146  As Integer = 0
    Public Number147  As Integer = 0
    Public Number148  As Integer = 0
    Public Number149  As Integer = 0
    Public Number150  As Integer = 0
    Public Text171  As String = ""
    Public hideBalloons  As Integer = 0
    Public remainingTimeSort  As Integer = 0
    ''' <summary>
    ''' Long like PaymentAmount. The same Integer overflow limit applies when it is copied into an
    ''' Integer.
    ''' </summary>
    Public depositBalance  As Long = 0
    Public LongValue50  As Long = 0
    Public lockKey  As String = ""
    Public Number151  As Integer = 0
    Public LongValue51  As Long = 0

    Public Number152  As Integer = 1
    Public Number153  As Integer = 0
    Public Flag58  As Boolean = False
    Public LongValue52  As Long = 0
    Public Flag59  As Boolean = False

    Public Text172  As String = ""
    Public Number154  As Integer = 0
    Public Number155  As Integer = 0
    Public Number156  As Integer = 0
    Public Number157  As Integer = 0
    Public Number158  As Integer = 0
    Public Number159  As Integer = 0
    Public Number160  As Integer = 0

    ''' <summary>
    ''' Same rule as the other form references: test for Nothing and IsDisposed before calling into
    ''' it.
    ''' </summary>
    Public VirtualAccountChargeForm  As Frm_가상계좌_상점기사충전하기 = Nothing
    Public LongValue53  As Long = 0
    Public Flag60  As Boolean
    Public Number161  As Integer = 0

    Public Flag61  As Boolean = False
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 101 entries, 0 through 100. Index 101
    ''' throws IndexOutOfRangeException. Every entry starts as Nothing, not "", so call .Length or
    ''' .Trim only after assigning.
    ''' </summary>
    Public TextList(100)  As String
    ''' <summary>
    ''' Also 101 entries, 0 through 100, all starting at 0.
    ''' </summary>
    Public NumberList(100)  As Integer
    Public Flag62  As Boolean = False
    Public Flag63  As Boolean = False
    Public Flag64  As Boolean = False
    Public Number162  As Integer = 0
    Public Number163  As Integer = 0
    Public Text173  As String = ""

    Public Text174  As String = ""
    Public Text175  As String = ""

    Public Number164  As Integer = 0
    Public Number165  As Integer = 0
    Public Number166  As Integer = 0
    ''' <summary>
    ''' These three start at non-zero values. Resetting them to 0 gives a different starting state
    ''' than a fresh process.
    ''' </summary>
    Public Number167  As Integer = 60
    Public Number168  As Integer = 140
    Public Number169  As Integer = 100

    Public Flag65  As Boolean = False
    Public Text176  As String = ""
    Public Text177  As String = ""
    Public Flag66  As Boolean = False
    Public Text178  As String = ""
    Public Text179  As String = ""
    Public Text180  As String = ""
    Public Number170  As Integer = 0

    Public Text181  As String = ""
    Public Number171  As Integer = 0
    Public Number172  As Integer = 0
    Public Number173  As Integer = 0

    Public Number174  As Integer = 0
    Public Number175  As Integer = 0
    Public Flag67  As Boolean = False
    Public Flag68  As Boolean = False

    Public LongValue54  As Long = 0
    Public Number176  As Integer = 0
    Public Text182  As String = ""
    Public Text183  As String = ""
    Public Text184  As String = ""
    Public Number177  As Integer = 0
    Public Text185  As String = ""
    Public Number178  As Integer = 0

    Public Number179  As Integer = 0
    Public Text186  As String = ""
    Public Text187  As String = ""
    Public Text188  As String = ""
    Public Text189  As String = ""
    Public Text190  As String = ""
    Public LongValue55  As Long = 0
    Public Number180  As Integer = 0
    Public Number181  As Integer = 0

    Public Number182  As Integer = 0
    Public Number183  As Integer = 0
    Public Number184  As Integer = 0
    Public Number185  As Integer = 0
    Public Number186  As Integer = 0
    Public Number187  As Integer = 0
    Public Number188  As Integer = 0
    Public Number189  As Integer = 0
    Public Number190  As Integer = 0
    Public Flag69  As Boolean = False
    Public Text191  As String = ""
    Public Number191  As Integer = 0
    Public LongValue56  As Long = 0
    Public Number192  As Integer = 0
    Public Text192  As String = ""
    Public Text193  As String = ""
    Public Text194  As String = ""
    Public Text195  As String = ""
    Public Number193  As Integer = 0
    Public Number194  As Integer = 0
    Public Number195  As Integer = 0
    Public Number196  As Integer = 0
    Public Number197  As Integer = 0
    Public Number198  As Integer = 0
    Public Text196  As String = ""
    Public Text197  As String = ""
    Public Text198  As String = ""
    Public Text199  As String = ""
    Public Text200  As String = ""
    Public Text201  As String = ""
    Public Number199  As Integer = 0
    Public Flag70  As Boolean = False
    Public Text202  As String = ""
    Public Text203  As String = ""
    Public Text204  As String = ""
    Public Text205  As String = ""
    Public Text206  As String = ""
    Public Number200  As Integer = 0

    Public Number201  As Integer = 0
    Public Number202  As Integer = 0

    Public Number203  As Integer = 0
    Public Text207  As String = ""
    Public Text208  As String = ""

    ''' <summary>
    ''' Single keeps about 7 significant digits, so 0.1 added ten times need not equal exactly 1.
    ''' </summary>
    Public SingleValue1  As Single = 1
    Public Text209  As String = ""

    ''' <summary>
    ''' Like Text118, this is filled from the string table at first access of the module. It is not
    ''' re-read if the table changes later.
    ''' </summary>
    Public Text210  As String = StringTable.StringTable.GetResourceString(1326734)

    Public Number204  As Integer = 0
    Public Text211  As String = ""
    Public Text212  As String = ""

    Public Sub ResumeOnError()
        On Error Resume Next
    End Sub

End Module
End Namespace
