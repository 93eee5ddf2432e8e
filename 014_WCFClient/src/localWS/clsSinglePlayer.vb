Namespace localWS
    
    ''' <summary>
    ''' Wire contract for one player record. The Name and Namespace set the element identity the
    ''' service matches, so the Visual Basic class name can change without touching the wire, but
    ''' these two strings cannot. The KnownType list tells DataContractSerializer which concrete
    ''' types may appear where the declared type is Object, as with playerdata. A runtime value of a
    ''' type not listed here fails to serialize or deserialize. Arrays such as Integer() are listed
    ''' separately from their element types because an array has its own contract.
    ''' SerializableAttribute also opens the formatter path, and the OptionalField and NonSerialized
    ''' markers on the fields belong to that path.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSinglePlayer", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Integer())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAllGames)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleGame())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleGame)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleGameQuick())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleGameQuick)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAllTeams)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleTeam())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleTeam)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAllPlayers)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSinglePlayer())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(CompleteGameReport)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsTeam)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsThreeStars)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAction())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsAction)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameOfficial())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameOfficial)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameWinningShot())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGameWinningShot)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGamedata)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGKchange())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGKchange)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGoal())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsGoal)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPenalty())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPenalty)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPuckPosition())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPuckPosition)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSignatureBlock)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPlayerHiScore())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsPlayerHiScore)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleTeamFeverValues())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsSingleTeamFeverValues)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsEncounterData())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsEncounterData))>  _
    Public Class clsSinglePlayer
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any elements the service sent that this class has no member for.
        ''' DataContractSerializer fills it on read and writes its contents back on send, so a
        ''' record that passes through this client keeps members it does not know about.
        ''' NonSerialized keeps it out of the formatter path enabled by SerializableAttribute. Only
        ''' the data contract path carries unknown members across a round trip.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter stream that lacks this field still deserialize, leaving
        ''' the field at its default of 0. Every field below carries the same marker, so any of them
        ''' may be absent. On the data contract path the same tolerance comes from DataMember, whose
        ''' IsRequired defaults to False. Either way, a missing value cannot be told apart from a
        ''' real zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllPlayoffsField As Integer
        
        ''' <summary>
        ''' On the formatter path the stream is keyed by field name, so this value travels as
        ''' AssistsScoredAllSeasonsField. If the field is renamed, a stream written before the
        ''' rename no longer matches it, and OptionalField then leaves the renamed field at 0
        ''' without raising an error. The data contract path never sees field names, because
        ''' DataMember sits on the properties, so property names are what matter there.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllSeasonsField As Integer
        
        ''' <summary>
        ''' The order in which these fields are declared has no effect on either wire path. Data
        ''' contract elements are ordered by the sorted property names, and the formatter matches
        ''' fields by name. Moving a field up or down within the class therefore changes nothing
        ''' that is sent or received.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisFINField As Integer
        
        ''' <summary>
        ''' AssistsScoredThisPlayoffField holds its own count. No code in this class adds the
        ''' ThisQF, ThisSF and ThisFIN assist fields into it, so each of these figures is only as
        ''' current as its own last assignment or deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisPlayoffField As Integer
        
        ''' <summary>
        ''' The QF, SF and FIN suffixes appear together in the assists, games, goals and PIM groups.
        ''' Each of these fields is stored independently, and no member here reads across a group.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisQFField As Integer
        
        ''' <summary>
        ''' AssistsScoredThisRegularSeasonField and AssistsScoredThisSeasonField are separate
        ''' values. Nothing makes the season figure equal the regular season figure plus the playoff
        ''' figure. For example, RegularSeason 10 and ThisPlayoff 4 beside ThisSeason 12 are held
        ''' exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisRegularSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisSFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisSeasonField As Integer
        
        ''' <summary>
        ''' GamesPlayedAllPlayoffsField is read and written only by the GamesPlayedAllPlayoffs
        ''' accessors. The same holds for every backing field here: no accessor touches any field
        ''' but its own. A value therefore changes in two ways only. One is the property setter,
        ''' which the data contract path also calls during deserialization. The other is the
        ''' formatter path, which writes the field directly.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedAllPlayoffsField As Integer
        
        ''' <summary>
        ''' All-seasons figures are not accumulated from the ThisSeason fields. When a new season's
        ''' figures arrive, GamesPlayedAllSeasonsField changes only if the service sends a new value
        ''' for it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedThisFINField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedThisQFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedThisRegularSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedThisSFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GamesPlayedThisSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisFINField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisQFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisRegularSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisSFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisSeasonField As Integer
        
        ''' <summary>
        ''' LineupLineField is a plain Integer, and the class applies no range check to it. The
        ''' setter stores any Int32 value exactly as passed, including 0 and negative numbers.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LineupLineField As Integer
        
        ''' <summary>
        ''' The PIM fields are independent of penaltyMinutes and of the penalty-type counts. For
        ''' example, PIMThisSeason 12 beside penaltyMinutes 4 is stored without any complaint.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisFINField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisQFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisRegularSeasonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisSFField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisSeasonField As Integer
        
        ''' <summary>
        ''' Attempts and successes are separate fields. Nothing here keeps PShotSuccessEver at or
        ''' below PShotAttemptsEver. A ratio computed from them divides by zero when the attempts
        ''' field is 0, which is also its value when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsEverField As Integer
        
        ''' <summary>
        ''' PShotAttemptsThisGameField and PShotAttemptsEverField are not linked. Raising the
        ''' per-game count from 1 to 2 leaves the Ever count at whatever it held before.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsThisGameField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessEverField As Integer
        
        ''' <summary>
        ''' PShotSuccessThisGameField is likewise kept apart from PShotAttemptsThisGameField. A
        ''' success count larger than the attempt count is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessThisGameField As Integer
        
        ''' <summary>
        ''' String fields are Nothing when the element is absent from the message. Nothing is
        ''' distinct from an empty string, and the setters below treat the two as different values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private academicTitleField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressCityField As String
        
        ''' <summary>
        ''' addressNationIDField is an Integer, while the other address fields are Strings. An
        ''' absent element leaves it at 0 rather than Nothing, so a test for a missing address has
        ''' to check it differently from addressCity or addressStreet.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressZipcodeField As String
        
        ''' <summary>
        ''' Date fields are Date.MinValue when the element is absent. That value binds and displays
        ''' like an ordinary date, so display code has to test for it explicitly.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assignmentEndDateField As Date
        
        ''' <summary>
        ''' assignmentStartDateField and assignmentEndDateField are independent. Nothing here
        ''' requires the start to fall on or before the end. Either one may be Date.MinValue while
        ''' the other holds a real date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assignmentStartDateField As Date
        
        ''' <summary>
        ''' assistsField is separate from the AssistsScored period fields declared above it. This
        ''' class copies nothing between the single assists count and the season or playoff figures.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistsField As Integer
        
        ''' <summary>
        ''' Doubles hold whatever the service sent. Nothing in this class recomputes them from the
        ''' counting fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private averageScoringDistanceField As Double
        
        ''' <summary>
        ''' captainField is a String, not a Boolean. No value stored in it is interpreted anywhere
        ''' in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private captainField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private collegeField As String
        
        ''' <summary>
        ''' dateOfBirthField is a full Date, so it carries a time of day and a Kind exactly as
        ''' received. The setter compares the full Ticks value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dateOfBirthField As Date
        
        ''' <summary>
        ''' Booleans default to False. An absent document1Exists element therefore reads the same as
        ''' an explicit False. The same holds for document2Exists and for each of the is-prefixed
        ''' flags further down.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private document1ExistsField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private document2ExistsField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private emailAddressField As String
        
        ''' <summary>
        ''' extra1Field and extra2Field are plain Strings with no fixed meaning in this class.
        ''' Whatever text the service puts in them is passed through unchanged. A client that
        ''' assigns new text sends that text back on the next send.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra2Field As String
        
        ''' <summary>
        ''' The faceoff totals are kept apart from their zone splits. Nothing checks that successes
        ''' stay at or below opportunities: faceoffSuccess 7 with faceoffOpp 5 is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffOppField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffOppDefensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffOppNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffOppOffensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffSucDefensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffSucNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffSucOffensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private faceoffSuccessField As Integer
        
        ''' <summary>
        ''' Decimal keeps its scale as received, so 1.5 and 1.50 arrive as different representations
        ''' of an equal value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private federationPointValueField As Decimal
        
        ''' <summary>
        ''' firstNameField and lastNameField are stored separately, and no full name is composed
        ''' here. Joining them with &amp; treats a Nothing field as an empty string. Calling a
        ''' method such as Trim on a Nothing field throws NullReferenceException.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstNameField As String
        
        ''' <summary>
        ''' gameLicenseIDField and secondaryGameLicenseIDField are separate strings. No check
        ''' prevents the same text from being stored in both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameLicenseIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameLicenseTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameOfficialIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesLostField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesPlayedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonField As Integer
        
        ''' <summary>
        ''' genderField is a plain Integer, not an enumeration, so the setter accepts any Int32.
        ''' This class does not define which numbers are in use.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private genderField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveAwaysField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveawaysDefensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveawaysNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveawaysOffensiveZoneField As Integer
        
        ''' <summary>
        ''' goalAgainstAverageField is a Double stored exactly as received. It is not recomputed
        ''' from goalsAgainst or from any games count.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalAgainstAverageField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAgainstField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea5Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea6Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea7Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea8Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedNetArea9Field As Integer
        
        ''' <summary>
        ''' The rink zone fields run from 0 to 9, ten in all; the net area fields run from 1 to 9,
        ''' nine in all. RinkZone0 therefore maps straight to index 0 of a ten-slot array. NetArea1
        ''' has to be shifted down by one to fit a nine-slot array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone0Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone5Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone6Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone7Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone8Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsReceivedRinkZone9Field As Integer
        
        ''' <summary>
        ''' goalsScoredField is independent of the goal counts split by shot type, rink zone and net
        ''' area. For example, goalsScored 3 alongside goalsScoredSlap 1, Snap 0, Tipped 0 and Wrist
        ''' 0 is stored without error.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea5Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea6Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea7Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea8Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredNetArea9Field As Integer
        
        ''' <summary>
        ''' goalsScoredOnPowerPlayField and goalsScoredWhileShortHandedField are separate counts.
        ''' Neither is checked against goalsScored.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredOnPowerPlayField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone0Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone1Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone2Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone3Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone4Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone5Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone6Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone7Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone8Field As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredRinkZone9Field As Integer
        
        ''' <summary>
        ''' The goals-by-shot-type fields are not checked against the matching shots fields. For
        ''' example, goalsScoredSlap 4 beside shotsSlap 2 is held exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredSlapField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredSnapField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredTippedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredWhileShortHandedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredWristField As Integer
        
        ''' <summary>
        ''' heightField and weightField are Integers. This class states no unit for them and applies
        ''' no range check. The value 0 is both the default for an absent element and a value the
        ''' setter will store.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private heightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsCleanField As Integer
        
        ''' <summary>
        ''' hitsCleanField, hitsPenaltyField and hitsTakenField are three independent counters. No
        ''' total over them is kept anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsPenaltyField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsTakenField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTeamBestAssistScorerField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTeamBestBadBoyField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTeamBestGoalScorerField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTeamBestPointScorerField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isTransferCardField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private jobDescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private lastchangeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private numberOfPenaltiesField As Integer
        
        ''' <summary>
        ''' organiceLightPlayerIDField and playeridField are two separate Integer identifiers. The
        ''' class keeps no link between them, and either may be 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private organiceLightPlayerIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesGAMIField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMAJORField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMATCHField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMINORField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltiesMISCField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyMinutesField As Integer
        
        ''' <summary>
        ''' phoneNumberField is a String with no format check. Any text, the empty string or Nothing
        ''' is stored exactly as passed.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private phoneNumberField As String
        
        ''' <summary>
        ''' playedAsGKField and playedAsPrimaryGKField are Integers, not Booleans. Nothing keeps the
        ''' primary count at or below the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playedAsGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playedAsPrimaryGKField As Integer
        
        ''' <summary>
        ''' playerAlternativeJerseyNrField is not checked against playerJerseyNrField, so both may
        ''' hold the same number. Both default to 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerAlternativeJerseyNrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerJerseyNrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerNationOlympic1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerNationOlympic2Field As String
        
        ''' <summary>
        ''' The declared type is Object, so the serializer writes the runtime type into the message.
        ''' That runtime type must be one of the KnownType entries on the class, or the whole record
        ''' fails to serialize or deserialize.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerdataField As Object
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridField As Integer
        
        ''' <summary>
        ''' playingTimeField is an Integer whose unit is not stated here. It is not derived from
        ''' shiftsField or from any other member.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playingTimeField As Integer
        
        ''' <summary>
        ''' plusMinusField is signed. Negative values such as -3 pass through the setter and the
        ''' serializer unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private plusMinusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pointsField As Integer
        
        ''' <summary>
        ''' positionAsStringField is free text. No parsing into a position value happens anywhere in
        ''' this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private positionAsStringField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private registerDateField As Date
        
        ''' <summary>
        ''' savePercentageField holds whatever scale the sender chose. The class stores either a
        ''' fraction such as 0.9 or a figure such as 90 without telling them apart.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private savePercentageField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private secondaryGameLicenseIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shiftsField As Integer
        
        ''' <summary>
        ''' shootsOrCatchesField is free text, and the class interprets none of its values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shootsOrCatchesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsAgainstField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsBlockedAsDefenderField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsBlockedByDefenderField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsMissedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsOnGoalField As Integer
        
        ''' <summary>
        ''' shotsSavedByGKField is not checked against shotsAgainstField, so more saves than shots
        ''' against is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsSavedByGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsSlapField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsSnapField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsTippedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsTotalIncludingMissedOrBlockedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsWristField As Integer
        
        ''' <summary>
        ''' sogOnGameReportField is a separate count from shotsOnGoalField. Nothing makes the two
        ''' agree.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sogOnGameReportField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private specialPermissionField As String
        
        ''' <summary>
        ''' Each streak is held as separate fields: a Duration Integer, a Since Date and, for hot
        ''' streaks, a count. Nothing here ties Duration to Since. For example, a Duration of 3 with
        ''' Since left at Date.MinValue is stored as given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdBadBoyDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdBadBoySinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdGoalDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdGoalSinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdPointsDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdPointsSinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotBadBoyDurationField As Integer
        
        ''' <summary>
        ''' streakHotBadBoyPIMField is separate from every PIM field above it. Changing one never
        ''' updates the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotBadBoyPIMField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotBadBoySinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotGoalDurationField As Integer
        
        ''' <summary>
        ''' streakHotGoalGoalsField is not checked against goalsScoredField or against any
        ''' GoalsScored period field.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotGoalGoalsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotGoalSinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotPointsDurationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotPointsPointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotPointsSinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeAwaysField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeawaysDefensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeawaysNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeawaysOffensiveZoneField As Integer
        
        ''' <summary>
        ''' votingFirstStarField, votingSecondStarField and votingThirdStarField are three
        ''' independent counts. No total over them is kept.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingFirstStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingSecondStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingThirdStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private weightField As Integer
        
        ''' <summary>
        ''' EditorBrowsable Advanced hides this property from IntelliSense under default settings.
        ''' Replacing or clearing the value drops the unknown members it carried, and they are not
        ''' sent back to the service.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' The getter hands out the stored ExtensionDataObject itself, which is a reference
                ' type. Assigning it to another record makes both records hold the same instance.
                Return Me.extensionDataField
            End Get
            Set
                ' This is the only setter in the class with no equality check and no
                ' PropertyChanged event. It accepts Nothing, and bindings are not told when this
                ' value changes.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember without a Name uses the property name as the element name, matched
        ''' case-sensitively. Renaming the property therefore renames the element, and the service's
        ''' value would then land in ExtensionData instead of here. With no Order given, members are
        ''' written and expected in ordinal alphabetical order, where uppercase sorts before
        ''' lowercase. That is why AssistsScoredAllPlayoffs precedes academicTitle, giveAways
        ''' precedes giveawaysDefensiveZone, and lastName precedes lastchange. An element that
        ''' arrives out of that order is not bound to its member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllPlayoffs() As Integer
            Get
                ' Each getter only returns its field, so reading a property never raises
                ' PropertyChanged and cannot fail. Values read right after deserialization are
                ' exactly the ones the serializer wrote through the setters.
                Return Me.AssistsScoredAllPlayoffsField
            End Get
            Set
                ' Equals on the stored value gates the change, so assigning the same number raises
                ' no event. This also stops a two-way binding that writes back an unchanged value
                ' from notifying in a loop.
                If (Me.AssistsScoredAllPlayoffsField.Equals(value) <> true) Then
                    ' DataContractSerializer fills DataMember properties through their setters, so
                    ' this line runs during a read as well. A fresh record starts with its fields
                    ' at 0. An element that carries 0 therefore fails the Equals test, and the
                    ' store is skipped. An element that carries 7 is stored, and it raises an
                    ' event that no handler receives yet.
                    Me.AssistsScoredAllPlayoffsField = value
                    ' The event fires after the field is stored, so handlers that read the
                    ' property see the new value. The string must equal the property name exactly,
                    ' or bindings ignore the notification.
                    Me.RaisePropertyChanged("AssistsScoredAllPlayoffs")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllSeasons() As Integer
            Get
                ' On the wire, AssistsScoredAllSeasons follows AssistsScoredAllPlayoffs, because P
                ' (0x50) sorts before S (0x53) in ordinal order.
                Return Me.AssistsScoredAllSeasonsField
            End Get
            Set
                ' Int32.Equals(Int32) compares the two values directly, without boxing. With 3
                ' stored, assigning 3 does nothing. Assigning 4 stores the new value and raises
                ' one event.
                If (Me.AssistsScoredAllSeasonsField.Equals(value) <> true) Then
                    Me.AssistsScoredAllSeasonsField = value
                    ' A handler that sets this property again re-enters the setter. The field is
                    ' already stored by then, so writing the same value back stops at the Equals
                    ' check. Writing a different value raises a nested event before the outer call
                    ' returns.
                    Me.RaisePropertyChanged("AssistsScoredAllSeasons")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisFIN() As Integer
            Get
                Return Me.AssistsScoredThisFINField
            End Get
            Set
                If (Me.AssistsScoredThisFINField.Equals(value) <> true) Then
                    Me.AssistsScoredThisFINField = value
                    ' The six ThisX assist members sort as ThisFIN, ThisPlayoff, ThisQF,
                    ' ThisRegularSeason, ThisSF, ThisSeason. ThisSF comes before ThisSeason
                    ' because uppercase F (0x46) sorts before lowercase e (0x65). A
                    ' case-insensitive sort would put ThisSeason first instead.
                    Me.RaisePropertyChanged("AssistsScoredThisFIN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisPlayoff() As Integer
            Get
                Return Me.AssistsScoredThisPlayoffField
            End Get
            Set
                If (Me.AssistsScoredThisPlayoffField.Equals(value) <> true) Then
                    Me.AssistsScoredThisPlayoffField = value
                    Me.RaisePropertyChanged("AssistsScoredThisPlayoff")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisQF() As Integer
            Get
                Return Me.AssistsScoredThisQFField
            End Get
            Set
                If (Me.AssistsScoredThisQFField.Equals(value) <> true) Then
                    Me.AssistsScoredThisQFField = value
                    Me.RaisePropertyChanged("AssistsScoredThisQF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisRegularSeason() As Integer
            Get
                Return Me.AssistsScoredThisRegularSeasonField
            End Get
            Set
                If (Me.AssistsScoredThisRegularSeasonField.Equals(value) <> true) Then
                    Me.AssistsScoredThisRegularSeasonField = value
                    Me.RaisePropertyChanged("AssistsScoredThisRegularSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisSF() As Integer
            Get
                Return Me.AssistsScoredThisSFField
            End Get
            Set
                If (Me.AssistsScoredThisSFField.Equals(value) <> true) Then
                    ' Setting AssistsScoredThisSF raises an event for this name only. No event is
                    ' raised for AssistsScoredThisPlayoff or AssistsScoredAllPlayoffs, because the
                    ' class links none of them.
                    Me.AssistsScoredThisSFField = value
                    Me.RaisePropertyChanged("AssistsScoredThisSF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisSeason() As Integer
            Get
                Return Me.AssistsScoredThisSeasonField
            End Get
            Set
                If (Me.AssistsScoredThisSeasonField.Equals(value) <> true) Then
                    Me.AssistsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("AssistsScoredThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Games, goals, assists and PIM each have separate all-time, season and per-period fields,
        ''' and the class keeps no sum between them. For example, GamesPlayedThisQF 2, ThisSF 1 and
        ''' ThisFIN 0 with ThisPlayoff 5 is held exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedAllPlayoffs() As Integer
            Get
                Return Me.GamesPlayedAllPlayoffsField
            End Get
            Set
                If (Me.GamesPlayedAllPlayoffsField.Equals(value) <> true) Then
                    Me.GamesPlayedAllPlayoffsField = value
                    Me.RaisePropertyChanged("GamesPlayedAllPlayoffs")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedAllSeasons() As Integer
            Get
                Return Me.GamesPlayedAllSeasonsField
            End Get
            Set
                If (Me.GamesPlayedAllSeasonsField.Equals(value) <> true) Then
                    ' The formatter path writes GamesPlayedAllSeasonsField directly and never runs
                    ' this setter. Only the data contract path passes values through this check.
                    Me.GamesPlayedAllSeasonsField = value
                    Me.RaisePropertyChanged("GamesPlayedAllSeasons")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedThisFIN() As Integer
            Get
                Return Me.GamesPlayedThisFINField
            End Get
            Set
                If (Me.GamesPlayedThisFINField.Equals(value) <> true) Then
                    Me.GamesPlayedThisFINField = value
                    Me.RaisePropertyChanged("GamesPlayedThisFIN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedThisPlayoff() As Integer
            Get
                Return Me.GamesPlayedThisPlayoffField
            End Get
            Set
                If (Me.GamesPlayedThisPlayoffField.Equals(value) <> true) Then
                    Me.GamesPlayedThisPlayoffField = value
                    Me.RaisePropertyChanged("GamesPlayedThisPlayoff")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedThisQF() As Integer
            Get
                Return Me.GamesPlayedThisQFField
            End Get
            Set
                If (Me.GamesPlayedThisQFField.Equals(value) <> true) Then
                    Me.GamesPlayedThisQFField = value
                    Me.RaisePropertyChanged("GamesPlayedThisQF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedThisRegularSeason() As Integer
            Get
                Return Me.GamesPlayedThisRegularSeasonField
            End Get
            Set
                If (Me.GamesPlayedThisRegularSeasonField.Equals(value) <> true) Then
                    Me.GamesPlayedThisRegularSeasonField = value
                    Me.RaisePropertyChanged("GamesPlayedThisRegularSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedThisSF() As Integer
            Get
                Return Me.GamesPlayedThisSFField
            End Get
            Set
                If (Me.GamesPlayedThisSFField.Equals(value) <> true) Then
                    Me.GamesPlayedThisSFField = value
                    Me.RaisePropertyChanged("GamesPlayedThisSF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GamesPlayedThisSeason() As Integer
            Get
                Return Me.GamesPlayedThisSeasonField
            End Get
            Set
                If (Me.GamesPlayedThisSeasonField.Equals(value) <> true) Then
                    Me.GamesPlayedThisSeasonField = value
                    Me.RaisePropertyChanged("GamesPlayedThisSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllPlayoffs() As Integer
            Get
                ' Every GoalsScored member sorts after every GamesPlayed member, because the
                ' second letters a and o are in that order. Every GamesPlayed member in turn
                ' follows the AssistsScored members.
                Return Me.GoalsScoredAllPlayoffsField
            End Get
            Set
                If (Me.GoalsScoredAllPlayoffsField.Equals(value) <> true) Then
                    Me.GoalsScoredAllPlayoffsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllPlayoffs")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllSeasons() As Integer
            Get
                Return Me.GoalsScoredAllSeasonsField
            End Get
            Set
                If (Me.GoalsScoredAllSeasonsField.Equals(value) <> true) Then
                    Me.GoalsScoredAllSeasonsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllSeasons")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisFIN() As Integer
            Get
                Return Me.GoalsScoredThisFINField
            End Get
            Set
                ' DebuggerStepThrough on the class makes Step Into pass over this setter,
                ' including its Equals check, just as it does for every other accessor in the
                ' class.
                If (Me.GoalsScoredThisFINField.Equals(value) <> true) Then
                    Me.GoalsScoredThisFINField = value
                    Me.RaisePropertyChanged("GoalsScoredThisFIN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisPlayoff() As Integer
            Get
                Return Me.GoalsScoredThisPlayoffField
            End Get
            Set
                If (Me.GoalsScoredThisPlayoffField.Equals(value) <> true) Then
                    Me.GoalsScoredThisPlayoffField = value
                    Me.RaisePropertyChanged("GoalsScoredThisPlayoff")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisQF() As Integer
            Get
                Return Me.GoalsScoredThisQFField
            End Get
            Set
                If (Me.GoalsScoredThisQFField.Equals(value) <> true) Then
                    Me.GoalsScoredThisQFField = value
                    Me.RaisePropertyChanged("GoalsScoredThisQF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisRegularSeason() As Integer
            Get
                Return Me.GoalsScoredThisRegularSeasonField
            End Get
            Set
                If (Me.GoalsScoredThisRegularSeasonField.Equals(value) <> true) Then
                    Me.GoalsScoredThisRegularSeasonField = value
                    Me.RaisePropertyChanged("GoalsScoredThisRegularSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisSF() As Integer
            Get
                Return Me.GoalsScoredThisSFField
            End Get
            Set
                If (Me.GoalsScoredThisSFField.Equals(value) <> true) Then
                    Me.GoalsScoredThisSFField = value
                    Me.RaisePropertyChanged("GoalsScoredThisSF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisSeason() As Integer
            Get
                Return Me.GoalsScoredThisSeasonField
            End Get
            Set
                If (Me.GoalsScoredThisSeasonField.Equals(value) <> true) Then
                    Me.GoalsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("GoalsScoredThisSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LineupLine() As Integer
            Get
                ' LineupLine sorts after every GoalsScored member and before every PIM member. Go
                ' comes before Li because G precedes L, and Li comes before PI because L precedes
                ' P.
                Return Me.LineupLineField
            End Get
            Set
                If (Me.LineupLineField.Equals(value) <> true) Then
                    Me.LineupLineField = value
                    Me.RaisePropertyChanged("LineupLine")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMAllPlayoffs() As Integer
            Get
                ' The PIM members sort before the PShot members, because at the second letter I
                ' (0x49) precedes S (0x53).
                Return Me.PIMAllPlayoffsField
            End Get
            Set
                If (Me.PIMAllPlayoffsField.Equals(value) <> true) Then
                    Me.PIMAllPlayoffsField = value
                    Me.RaisePropertyChanged("PIMAllPlayoffs")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMAllSeasons() As Integer
            Get
                Return Me.PIMAllSeasonsField
            End Get
            Set
                If (Me.PIMAllSeasonsField.Equals(value) <> true) Then
                    Me.PIMAllSeasonsField = value
                    Me.RaisePropertyChanged("PIMAllSeasons")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisFIN() As Integer
            Get
                Return Me.PIMThisFINField
            End Get
            Set
                If (Me.PIMThisFINField.Equals(value) <> true) Then
                    Me.PIMThisFINField = value
                    Me.RaisePropertyChanged("PIMThisFIN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisPlayoff() As Integer
            Get
                Return Me.PIMThisPlayoffField
            End Get
            Set
                If (Me.PIMThisPlayoffField.Equals(value) <> true) Then
                    Me.PIMThisPlayoffField = value
                    Me.RaisePropertyChanged("PIMThisPlayoff")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisQF() As Integer
            Get
                Return Me.PIMThisQFField
            End Get
            Set
                If (Me.PIMThisQFField.Equals(value) <> true) Then
                    Me.PIMThisQFField = value
                    Me.RaisePropertyChanged("PIMThisQF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisRegularSeason() As Integer
            Get
                Return Me.PIMThisRegularSeasonField
            End Get
            Set
                If (Me.PIMThisRegularSeasonField.Equals(value) <> true) Then
                    Me.PIMThisRegularSeasonField = value
                    Me.RaisePropertyChanged("PIMThisRegularSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisSF() As Integer
            Get
                Return Me.PIMThisSFField
            End Get
            Set
                If (Me.PIMThisSFField.Equals(value) <> true) Then
                    Me.PIMThisSFField = value
                    Me.RaisePropertyChanged("PIMThisSF")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMThisSeason() As Integer
            Get
                Return Me.PIMThisSeasonField
            End Get
            Set
                ' PIMThisSeason changes only through this setter. Setting any PIM period member
                ' does not adjust the season total, so a view that shows both has to refresh each
                ' one from its own event.
                If (Me.PIMThisSeasonField.Equals(value) <> true) Then
                    Me.PIMThisSeasonField = value
                    Me.RaisePropertyChanged("PIMThisSeason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsEver() As Integer
            Get
                Return Me.PShotAttemptsEverField
            End Get
            Set
                If (Me.PShotAttemptsEverField.Equals(value) <> true) Then
                    Me.PShotAttemptsEverField = value
                    Me.RaisePropertyChanged("PShotAttemptsEver")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsThisGame() As Integer
            Get
                Return Me.PShotAttemptsThisGameField
            End Get
            Set
                ' Setting PShotAttemptsThisGame back to 0 raises an event like any other change.
                ' The class has no member that clears the per-game counts together, so each one
                ' must be assigned separately.
                If (Me.PShotAttemptsThisGameField.Equals(value) <> true) Then
                    Me.PShotAttemptsThisGameField = value
                    Me.RaisePropertyChanged("PShotAttemptsThisGame")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotSuccessEver() As Integer
            Get
                Return Me.PShotSuccessEverField
            End Get
            Set
                If (Me.PShotSuccessEverField.Equals(value) <> true) Then
                    Me.PShotSuccessEverField = value
                    Me.RaisePropertyChanged("PShotSuccessEver")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotSuccessThisGame() As Integer
            Get
                Return Me.PShotSuccessThisGameField
            End Get
            Set
                If (Me.PShotSuccessThisGameField.Equals(value) <> true) Then
                    Me.PShotSuccessThisGameField = value
                    Me.RaisePropertyChanged("PShotSuccessThisGame")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property academicTitle() As String
            Get
                ' academicTitle is the first member whose name starts with a lowercase letter, so
                ' on the wire it follows PShotSuccessThisGame. In ordinal order every
                ' uppercase-initial name comes before every lowercase one.
                Return Me.academicTitleField
            End Get
            Set
                ' Strings are compared by reference, not content. A different string instance with
                ' the same text replaces the field and raises the event. Assigning Nothing over
                ' Nothing raises nothing, while assigning an empty string over Nothing counts as a
                ' change.
                If (Object.ReferenceEquals(Me.academicTitleField, value) <> true) Then
                    ' The setter stores the reference exactly as passed. No trimming, case change
                    ' or length limit is applied, so leading spaces reach the service unchanged.
                    Me.academicTitleField = value
                    Me.RaisePropertyChanged("academicTitle")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressCity() As String
            Get
                Return Me.addressCityField
            End Get
            Set
                ' During a read, an element marked nil arrives as Nothing and matches the Nothing
                ' already in the field, so nothing is stored. An empty element arrives as an empty
                ' string, which is a different reference, so it is stored.
                If (Object.ReferenceEquals(Me.addressCityField, value) <> true) Then
                    Me.addressCityField = value
                    Me.RaisePropertyChanged("addressCity")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Integer elements in the message must fit the Integer range. A larger value makes
        ''' deserialization of the whole record fail, not just this member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressNationID() As Integer
            Get
                ' addressNationID sorts between addressCity and addressStreet, because C, N and S
                ' fall in that order. addressZipcode comes last of the four.
                Return Me.addressNationIDField
            End Get
            Set
                If (Me.addressNationIDField.Equals(value) <> true) Then
                    Me.addressNationIDField = value
                    Me.RaisePropertyChanged("addressNationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressStreet() As String
            Get
                Return Me.addressStreetField
            End Get
            Set
                ' Assigning Nothing over a stored street passes this check and raises an event. On
                ' send the member is still written, as a nil element, because EmitDefaultValue
                ' stays at its default of True on every DataMember in this class. In the same way,
                ' an Integer 0 is written out rather than left out.
                If (Object.ReferenceEquals(Me.addressStreetField, value) <> true) Then
                    Me.addressStreetField = value
                    Me.RaisePropertyChanged("addressStreet")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressZipcode() As String
            Get
                Return Me.addressZipcodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.addressZipcodeField, value) <> true) Then
                    Me.addressZipcodeField = value
                    Me.RaisePropertyChanged("addressZipcode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assignmentEndDate() As Date
            Get
                ' Date is a value type, so the caller receives a copy. A result such as AddDays
                ' applied to it has to be assigned back through the setter before it takes effect
                ' here.
                Return Me.assignmentEndDateField
            End Get
            Set
                ' Date.Equals compares Ticks and ignores Kind. If a Utc value has the same Ticks
                ' as a stored Local value, it is treated as equal: the old value keeps its Kind
                ' and no event is raised. The other Date setters in this class behave the same
                ' way.
                If (Me.assignmentEndDateField.Equals(value) <> true) Then
                    Me.assignmentEndDateField = value
                    Me.RaisePropertyChanged("assignmentEndDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assignmentStartDate() As Date
            Get
                Return Me.assignmentStartDateField
            End Get
            Set
                ' assignmentStartDate sorts after assignmentEndDate because E precedes S. Both
                ' come before assists, because g precedes s at the fifth letter.
                If (Me.assignmentStartDateField.Equals(value) <> true) Then
                    Me.assignmentStartDateField = value
                    Me.RaisePropertyChanged("assignmentStartDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assists() As Integer
            Get
                Return Me.assistsField
            End Get
            Set
                If (Me.assistsField.Equals(value) <> true) Then
                    Me.assistsField = value
                    Me.RaisePropertyChanged("assists")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property averageScoringDistance() As Double
            Get
                ' averageScoringDistance is the last of the a-initial members, because s precedes
                ' v at the second letter.
                Return Me.averageScoringDistanceField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN, unlike the = operator, so assigning
                ' NaN over NaN raises nothing. 0.0 and -0.0 also compare equal, so assigning -0.0
                ' over 0.0 stores nothing.
                If (Me.averageScoringDistanceField.Equals(value) <> true) Then
                    Me.averageScoringDistanceField = value
                    Me.RaisePropertyChanged("averageScoringDistance")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property captain() As String
            Get
                Return Me.captainField
            End Get
            Set
                If (Object.ReferenceEquals(Me.captainField, value) <> true) Then
                    Me.captainField = value
                    Me.RaisePropertyChanged("captain")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property college() As String
            Get
                Return Me.collegeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.collegeField, value) <> true) Then
                    Me.collegeField = value
                    Me.RaisePropertyChanged("college")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dateOfBirth() As Date
            Get
                Return Me.dateOfBirthField
            End Get
            Set
                ' Two values on the same day with different times compare as unequal here. For
                ' example, a stored 14:30 on a date and an incoming midnight on the same date
                ' differ in Ticks. Assigning the midnight value therefore replaces the time and
                ' raises an event.
                If (Me.dateOfBirthField.Equals(value) <> true) Then
                    Me.dateOfBirthField = value
                    Me.RaisePropertyChanged("dateOfBirth")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property document1Exists() As Boolean
            Get
                Return Me.document1ExistsField
            End Get
            Set
                ' Boolean.Equals makes assigning True over True a no-op. Each actual toggle raises
                ' exactly one event.
                If (Me.document1ExistsField.Equals(value) <> true) Then
                    Me.document1ExistsField = value
                    Me.RaisePropertyChanged("document1Exists")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property document2Exists() As Boolean
            Get
                Return Me.document2ExistsField
            End Get
            Set
                If (Me.document2ExistsField.Equals(value) <> true) Then
                    Me.document2ExistsField = value
                    Me.RaisePropertyChanged("document2Exists")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property emailAddress() As String
            Get
                Return Me.emailAddressField
            End Get
            Set
                ' emailAddress has no format check. Any text, including an empty string, is stored
                ' exactly as passed.
                If (Object.ReferenceEquals(Me.emailAddressField, value) <> true) Then
                    Me.emailAddressField = value
                    Me.RaisePropertyChanged("emailAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra1() As String
            Get
                Return Me.extra1Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.extra1Field, value) <> true) Then
                    Me.extra1Field = value
                    Me.RaisePropertyChanged("extra1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra2() As String
            Get
                Return Me.extra2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.extra2Field, value) <> true) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffOpp() As Integer
            Get
                ' faceoffOpp comes before faceoffOppDefensiveZone, because a name that is a prefix
                ' of another sorts first. All the Suc zone members come before faceoffSuccess,
                ' because uppercase D, N and O sort before lowercase c.
                Return Me.faceoffOppField
            End Get
            Set
                If (Me.faceoffOppField.Equals(value) <> true) Then
                    Me.faceoffOppField = value
                    Me.RaisePropertyChanged("faceoffOpp")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffOppDefensiveZone() As Integer
            Get
                Return Me.faceoffOppDefensiveZoneField
            End Get
            Set
                If (Me.faceoffOppDefensiveZoneField.Equals(value) <> true) Then
                    Me.faceoffOppDefensiveZoneField = value
                    Me.RaisePropertyChanged("faceoffOppDefensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffOppNeutralZone() As Integer
            Get
                Return Me.faceoffOppNeutralZoneField
            End Get
            Set
                If (Me.faceoffOppNeutralZoneField.Equals(value) <> true) Then
                    Me.faceoffOppNeutralZoneField = value
                    Me.RaisePropertyChanged("faceoffOppNeutralZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffOppOffensiveZone() As Integer
            Get
                Return Me.faceoffOppOffensiveZoneField
            End Get
            Set
                If (Me.faceoffOppOffensiveZoneField.Equals(value) <> true) Then
                    Me.faceoffOppOffensiveZoneField = value
                    Me.RaisePropertyChanged("faceoffOppOffensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffSucDefensiveZone() As Integer
            Get
                Return Me.faceoffSucDefensiveZoneField
            End Get
            Set
                If (Me.faceoffSucDefensiveZoneField.Equals(value) <> true) Then
                    Me.faceoffSucDefensiveZoneField = value
                    Me.RaisePropertyChanged("faceoffSucDefensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffSucNeutralZone() As Integer
            Get
                Return Me.faceoffSucNeutralZoneField
            End Get
            Set
                If (Me.faceoffSucNeutralZoneField.Equals(value) <> true) Then
                    Me.faceoffSucNeutralZoneField = value
                    Me.RaisePropertyChanged("faceoffSucNeutralZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffSucOffensiveZone() As Integer
            Get
                Return Me.faceoffSucOffensiveZoneField
            End Get
            Set
                If (Me.faceoffSucOffensiveZoneField.Equals(value) <> true) Then
                    Me.faceoffSucOffensiveZoneField = value
                    Me.RaisePropertyChanged("faceoffSucOffensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffSuccess() As Integer
            Get
                Return Me.faceoffSuccessField
            End Get
            Set
                If (Me.faceoffSuccessField.Equals(value) <> true) Then
                    Me.faceoffSuccessField = value
                    Me.RaisePropertyChanged("faceoffSuccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property federationPointValue() As Decimal
            Get
                ' An absent element leaves 0. Decimal arithmetic on the returned value keeps the
                ' larger scale: 1.50 + 0 gives 1.50, not 1.5.
                Return Me.federationPointValueField
            End Get
            Set
                ' Decimal.Equals ignores scale. Assigning 1.50 over 1.5 stores neither the new
                ' scale nor raises the event, so the value later sent keeps the old scale.
                If (Me.federationPointValueField.Equals(value) <> true) Then
                    Me.federationPointValueField = value
                    Me.RaisePropertyChanged("federationPointValue")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstName() As String
            Get
                ' firstName sorts after federationPointValue, because e precedes i at the second
                ' letter, and before gameLicenseID, because f precedes g.
                Return Me.firstNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.firstNameField, value) <> true) Then
                    Me.firstNameField = value
                    Me.RaisePropertyChanged("firstName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameLicenseID() As String
            Get
                Return Me.gameLicenseIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameLicenseIDField, value) <> true) Then
                    Me.gameLicenseIDField = value
                    Me.RaisePropertyChanged("gameLicenseID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameLicenseType() As String
            Get
                Return Me.gameLicenseTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameLicenseTypeField, value) <> true) Then
                    Me.gameLicenseTypeField = value
                    Me.RaisePropertyChanged("gameLicenseType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameOfficialID() As String
            Get
                Return Me.gameOfficialIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.gameOfficialIDField, value) <> true) Then
                    Me.gameOfficialIDField = value
                    Me.RaisePropertyChanged("gameOfficialID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Won, lost, tied and played are set independently, and nothing here checks that they add
        ''' up.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesLost() As Integer
            Get
                Return Me.gamesLostField
            End Get
            Set
                If (Me.gamesLostField.Equals(value) <> true) Then
                    Me.gamesLostField = value
                    Me.RaisePropertyChanged("gamesLost")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesPlayed() As Integer
            Get
                ' gamesLost, gamesPlayed, gamesTied and gamesWon all follow gameOfficialID. After
                ' the shared prefix game, one name continues with uppercase O and the others with
                ' lowercase s, and O sorts first.
                Return Me.gamesPlayedField
            End Get
            Set
                ' gamesPlayed is independent of GamesPlayedThisSeason and the other GamesPlayed
                ' members. The two names differ only in the case of their first letter, and each
                ' is sent as its own element.
                If (Me.gamesPlayedField.Equals(value) <> true) Then
                    Me.gamesPlayedField = value
                    Me.RaisePropertyChanged("gamesPlayed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesTied() As Integer
            Get
                Return Me.gamesTiedField
            End Get
            Set
                If (Me.gamesTiedField.Equals(value) <> true) Then
                    Me.gamesTiedField = value
                    Me.RaisePropertyChanged("gamesTied")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesWon() As Integer
            Get
                Return Me.gamesWonField
            End Get
            Set
                If (Me.gamesWonField.Equals(value) <> true) Then
                    Me.gamesWonField = value
                    Me.RaisePropertyChanged("gamesWon")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gender() As Integer
            Get
                Return Me.genderField
            End Get
            Set
                If (Me.genderField.Equals(value) <> true) Then
                    Me.genderField = value
                    Me.RaisePropertyChanged("gender")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing keeps giveAways equal to the sum of the three zone fields. For example, zones of
        ''' 2, 1 and 0 alongside giveAways 5 are accepted as given. The takeaway and faceoff zone
        ''' fields follow the same rule.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giveAways() As Integer
            Get
                Return Me.giveAwaysField
            End Get
            Set
                If (Me.giveAwaysField.Equals(value) <> true) Then
                    Me.giveAwaysField = value
                    Me.RaisePropertyChanged("giveAways")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giveawaysDefensiveZone() As Integer
            Get
                Return Me.giveawaysDefensiveZoneField
            End Get
            Set
                If (Me.giveawaysDefensiveZoneField.Equals(value) <> true) Then
                    Me.giveawaysDefensiveZoneField = value
                    Me.RaisePropertyChanged("giveawaysDefensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giveawaysNeutralZone() As Integer
            Get
                Return Me.giveawaysNeutralZoneField
            End Get
            Set
                If (Me.giveawaysNeutralZoneField.Equals(value) <> true) Then
                    Me.giveawaysNeutralZoneField = value
                    Me.RaisePropertyChanged("giveawaysNeutralZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giveawaysOffensiveZone() As Integer
            Get
                Return Me.giveawaysOffensiveZoneField
            End Get
            Set
                If (Me.giveawaysOffensiveZoneField.Equals(value) <> true) Then
                    Me.giveawaysOffensiveZoneField = value
                    Me.RaisePropertyChanged("giveawaysOffensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalAgainstAverage() As Double
            Get
                ' goalAgainstAverage sorts before goalsAgainst, because uppercase A precedes
                ' lowercase s at the fifth letter.
                Return Me.goalAgainstAverageField
            End Get
            Set
                ' Double.Equals compares exact values, so a recomputed average that differs only
                ' in its last bit counts as a change. For example, 0.1 + 0.2 yields
                ' 0.30000000000000004, which is not equal to a stored 0.3. Assigning that sum
                ' stores the new value and raises an event.
                If (Me.goalAgainstAverageField.Equals(value) <> true) Then
                    Me.goalAgainstAverageField = value
                    Me.RaisePropertyChanged("goalAgainstAverage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsAgainst() As Integer
            Get
                Return Me.goalsAgainstField
            End Get
            Set
                If (Me.goalsAgainstField.Equals(value) <> true) Then
                    Me.goalsAgainstField = value
                    Me.RaisePropertyChanged("goalsAgainst")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' In these names the net areas run from 1 to 9 and the rink zones from 0 to 9. Code that
        ''' maps either set to an array index has to allow for the different bases.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea1() As Integer
            Get
                Return Me.goalsReceivedNetArea1Field
            End Get
            Set
                If (Me.goalsReceivedNetArea1Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea1Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea2() As Integer
            Get
                Return Me.goalsReceivedNetArea2Field
            End Get
            Set
                If (Me.goalsReceivedNetArea2Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea2Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea3() As Integer
            Get
                Return Me.goalsReceivedNetArea3Field
            End Get
            Set
                If (Me.goalsReceivedNetArea3Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea3Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea4() As Integer
            Get
                Return Me.goalsReceivedNetArea4Field
            End Get
            Set
                If (Me.goalsReceivedNetArea4Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea4Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea5() As Integer
            Get
                Return Me.goalsReceivedNetArea5Field
            End Get
            Set
                If (Me.goalsReceivedNetArea5Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea5Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea5")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea6() As Integer
            Get
                Return Me.goalsReceivedNetArea6Field
            End Get
            Set
                If (Me.goalsReceivedNetArea6Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea6Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea6")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea7() As Integer
            Get
                Return Me.goalsReceivedNetArea7Field
            End Get
            Set
                If (Me.goalsReceivedNetArea7Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea7Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea7")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea8() As Integer
            Get
                Return Me.goalsReceivedNetArea8Field
            End Get
            Set
                If (Me.goalsReceivedNetArea8Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea8Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea8")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea9() As Integer
            Get
                Return Me.goalsReceivedNetArea9Field
            End Get
            Set
                If (Me.goalsReceivedNetArea9Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea9Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea9")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone0() As Integer
            Get
                ' goalsReceivedRinkZone0 sorts directly after goalsReceivedNetArea9, because N
                ' precedes R. Within each set the sort matches numeric order, since each name ends
                ' in a single digit.
                Return Me.goalsReceivedRinkZone0Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone0Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone0Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone0")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone1() As Integer
            Get
                Return Me.goalsReceivedRinkZone1Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone1Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone1Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone2() As Integer
            Get
                Return Me.goalsReceivedRinkZone2Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone2Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone2Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone3() As Integer
            Get
                Return Me.goalsReceivedRinkZone3Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone3Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone3Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone4() As Integer
            Get
                Return Me.goalsReceivedRinkZone4Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone4Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone4Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone5() As Integer
            Get
                Return Me.goalsReceivedRinkZone5Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone5Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone5Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone5")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone6() As Integer
            Get
                Return Me.goalsReceivedRinkZone6Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone6Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone6Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone6")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone7() As Integer
            Get
                Return Me.goalsReceivedRinkZone7Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone7Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone7Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone7")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone8() As Integer
            Get
                Return Me.goalsReceivedRinkZone8Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone8Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone8Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone8")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone9() As Integer
            Get
                Return Me.goalsReceivedRinkZone9Field
            End Get
            Set
                If (Me.goalsReceivedRinkZone9Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone9Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone9")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScored() As Integer
            Get
                ' Every goalsReceived member sorts before goalsScored, because R precedes S.
                ' goalsScored itself comes before goalsScoredNetArea1, because it is a prefix of
                ' that name.
                Return Me.goalsScoredField
            End Get
            Set
                If (Me.goalsScoredField.Equals(value) <> true) Then
                    Me.goalsScoredField = value
                    ' Setting goalsScored raises one event, for this name alone. If a caller then
                    ' sets points, a handler running on the first event still reads the old points
                    ' value, because the two assignments raise separate events in sequence.
                    Me.RaisePropertyChanged("goalsScored")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea1() As Integer
            Get
                Return Me.goalsScoredNetArea1Field
            End Get
            Set
                If (Me.goalsScoredNetArea1Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea1Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea2() As Integer
            Get
                Return Me.goalsScoredNetArea2Field
            End Get
            Set
                If (Me.goalsScoredNetArea2Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea2Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea3() As Integer
            Get
                Return Me.goalsScoredNetArea3Field
            End Get
            Set
                If (Me.goalsScoredNetArea3Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea3Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea4() As Integer
            Get
                Return Me.goalsScoredNetArea4Field
            End Get
            Set
                If (Me.goalsScoredNetArea4Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea4Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea5() As Integer
            Get
                Return Me.goalsScoredNetArea5Field
            End Get
            Set
                If (Me.goalsScoredNetArea5Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea5Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea5")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea6() As Integer
            Get
                Return Me.goalsScoredNetArea6Field
            End Get
            Set
                If (Me.goalsScoredNetArea6Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea6Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea6")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea7() As Integer
            Get
                Return Me.goalsScoredNetArea7Field
            End Get
            Set
                If (Me.goalsScoredNetArea7Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea7Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea7")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea8() As Integer
            Get
                Return Me.goalsScoredNetArea8Field
            End Get
            Set
                If (Me.goalsScoredNetArea8Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea8Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea8")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea9() As Integer
            Get
                Return Me.goalsScoredNetArea9Field
            End Get
            Set
                If (Me.goalsScoredNetArea9Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea9Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea9")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredOnPowerPlay() As Integer
            Get
                ' goalsScoredOnPowerPlay sorts between goalsScoredNetArea9 and
                ' goalsScoredRinkZone0, because N, O and R fall in that order.
                Return Me.goalsScoredOnPowerPlayField
            End Get
            Set
                If (Me.goalsScoredOnPowerPlayField.Equals(value) <> true) Then
                    Me.goalsScoredOnPowerPlayField = value
                    Me.RaisePropertyChanged("goalsScoredOnPowerPlay")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone0() As Integer
            Get
                Return Me.goalsScoredRinkZone0Field
            End Get
            Set
                If (Me.goalsScoredRinkZone0Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone0Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone0")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone1() As Integer
            Get
                Return Me.goalsScoredRinkZone1Field
            End Get
            Set
                If (Me.goalsScoredRinkZone1Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone1Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone2() As Integer
            Get
                Return Me.goalsScoredRinkZone2Field
            End Get
            Set
                If (Me.goalsScoredRinkZone2Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone2Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone3() As Integer
            Get
                Return Me.goalsScoredRinkZone3Field
            End Get
            Set
                If (Me.goalsScoredRinkZone3Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone3Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone3")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone4() As Integer
            Get
                Return Me.goalsScoredRinkZone4Field
            End Get
            Set
                If (Me.goalsScoredRinkZone4Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone4Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone4")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone5() As Integer
            Get
                Return Me.goalsScoredRinkZone5Field
            End Get
            Set
                If (Me.goalsScoredRinkZone5Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone5Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone5")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone6() As Integer
            Get
                Return Me.goalsScoredRinkZone6Field
            End Get
            Set
                If (Me.goalsScoredRinkZone6Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone6Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone6")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone7() As Integer
            Get
                Return Me.goalsScoredRinkZone7Field
            End Get
            Set
                If (Me.goalsScoredRinkZone7Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone7Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone7")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone8() As Integer
            Get
                Return Me.goalsScoredRinkZone8Field
            End Get
            Set
                If (Me.goalsScoredRinkZone8Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone8Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone8")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone9() As Integer
            Get
                Return Me.goalsScoredRinkZone9Field
            End Get
            Set
                If (Me.goalsScoredRinkZone9Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone9Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone9")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredSlap() As Integer
            Get
                ' goalsScoredSlap, Snap, Tipped, WhileShortHanded and Wrist sort in that order: Sl
                ' before Sn, then T, then Wh before Wr.
                Return Me.goalsScoredSlapField
            End Get
            Set
                If (Me.goalsScoredSlapField.Equals(value) <> true) Then
                    Me.goalsScoredSlapField = value
                    Me.RaisePropertyChanged("goalsScoredSlap")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredSnap() As Integer
            Get
                Return Me.goalsScoredSnapField
            End Get
            Set
                If (Me.goalsScoredSnapField.Equals(value) <> true) Then
                    Me.goalsScoredSnapField = value
                    Me.RaisePropertyChanged("goalsScoredSnap")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredTipped() As Integer
            Get
                Return Me.goalsScoredTippedField
            End Get
            Set
                If (Me.goalsScoredTippedField.Equals(value) <> true) Then
                    Me.goalsScoredTippedField = value
                    Me.RaisePropertyChanged("goalsScoredTipped")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredWhileShortHanded() As Integer
            Get
                Return Me.goalsScoredWhileShortHandedField
            End Get
            Set
                If (Me.goalsScoredWhileShortHandedField.Equals(value) <> true) Then
                    Me.goalsScoredWhileShortHandedField = value
                    Me.RaisePropertyChanged("goalsScoredWhileShortHanded")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredWrist() As Integer
            Get
                Return Me.goalsScoredWristField
            End Get
            Set
                If (Me.goalsScoredWristField.Equals(value) <> true) Then
                    Me.goalsScoredWristField = value
                    Me.RaisePropertyChanged("goalsScoredWrist")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                If (Me.heightField.Equals(value) <> true) Then
                    Me.heightField = value
                    Me.RaisePropertyChanged("height")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hitsClean() As Integer
            Get
                Return Me.hitsCleanField
            End Get
            Set
                If (Me.hitsCleanField.Equals(value) <> true) Then
                    Me.hitsCleanField = value
                    Me.RaisePropertyChanged("hitsClean")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hitsPenalty() As Integer
            Get
                Return Me.hitsPenaltyField
            End Get
            Set
                If (Me.hitsPenaltyField.Equals(value) <> true) Then
                    Me.hitsPenaltyField = value
                    Me.RaisePropertyChanged("hitsPenalty")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property hitsTaken() As Integer
            Get
                Return Me.hitsTakenField
            End Get
            Set
                If (Me.hitsTakenField.Equals(value) <> true) Then
                    Me.hitsTakenField = value
                    Me.RaisePropertyChanged("hitsTaken")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                If (Me.isHomeTeamField.Equals(value) <> true) Then
                    Me.isHomeTeamField = value
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTeamBestAssistScorer() As Boolean
            Get
                Return Me.isTeamBestAssistScorerField
            End Get
            Set
                ' Several records can hold True here at once. Nothing in this class clears the
                ' flag on another player's record when it is set on one, and the same applies to
                ' the other isTeamBest flags.
                If (Me.isTeamBestAssistScorerField.Equals(value) <> true) Then
                    Me.isTeamBestAssistScorerField = value
                    Me.RaisePropertyChanged("isTeamBestAssistScorer")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTeamBestBadBoy() As Boolean
            Get
                Return Me.isTeamBestBadBoyField
            End Get
            Set
                If (Me.isTeamBestBadBoyField.Equals(value) <> true) Then
                    Me.isTeamBestBadBoyField = value
                    Me.RaisePropertyChanged("isTeamBestBadBoy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTeamBestGoalScorer() As Boolean
            Get
                Return Me.isTeamBestGoalScorerField
            End Get
            Set
                If (Me.isTeamBestGoalScorerField.Equals(value) <> true) Then
                    Me.isTeamBestGoalScorerField = value
                    Me.RaisePropertyChanged("isTeamBestGoalScorer")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTeamBestPointScorer() As Boolean
            Get
                Return Me.isTeamBestPointScorerField
            End Get
            Set
                If (Me.isTeamBestPointScorerField.Equals(value) <> true) Then
                    Me.isTeamBestPointScorerField = value
                    Me.RaisePropertyChanged("isTeamBestPointScorer")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTransferCard() As Boolean
            Get
                Return Me.isTransferCardField
            End Get
            Set
                If (Me.isTransferCardField.Equals(value) <> true) Then
                    Me.isTransferCardField = value
                    Me.RaisePropertyChanged("isTransferCard")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property jobDescription() As String
            Get
                Return Me.jobDescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.jobDescriptionField, value) <> true) Then
                    Me.jobDescriptionField = value
                    Me.RaisePropertyChanged("jobDescription")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.lastNameField, value) <> true) Then
                    Me.lastNameField = value
                    Me.RaisePropertyChanged("lastName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                ' lastchange is a String, not a Date. The setter compares references only, so no
                ' parsing or time handling happens here.
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> true) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This count is stored separately from the penalties fields by type and from
        ''' penaltyMinutes, with no check between them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numberOfPenalties() As Integer
            Get
                Return Me.numberOfPenaltiesField
            End Get
            Set
                If (Me.numberOfPenaltiesField.Equals(value) <> true) Then
                    Me.numberOfPenaltiesField = value
                    Me.RaisePropertyChanged("numberOfPenalties")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property organiceLightPlayerID() As Integer
            Get
                Return Me.organiceLightPlayerIDField
            End Get
            Set
                If (Me.organiceLightPlayerIDField.Equals(value) <> true) Then
                    Me.organiceLightPlayerIDField = value
                    Me.RaisePropertyChanged("organiceLightPlayerID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesGAMI() As Integer
            Get
                Return Me.penaltiesGAMIField
            End Get
            Set
                If (Me.penaltiesGAMIField.Equals(value) <> true) Then
                    Me.penaltiesGAMIField = value
                    Me.RaisePropertyChanged("penaltiesGAMI")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMAJOR() As Integer
            Get
                Return Me.penaltiesMAJORField
            End Get
            Set
                ' penaltiesMAJOR comes before penaltiesMATCH (J before T), and penaltiesMINOR
                ' comes before penaltiesMISC (N before S). All five penalties members come before
                ' penaltyMinutes, because i precedes y when penalti is compared with penalty.
                If (Me.penaltiesMAJORField.Equals(value) <> true) Then
                    Me.penaltiesMAJORField = value
                    Me.RaisePropertyChanged("penaltiesMAJOR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMATCH() As Integer
            Get
                Return Me.penaltiesMATCHField
            End Get
            Set
                If (Me.penaltiesMATCHField.Equals(value) <> true) Then
                    Me.penaltiesMATCHField = value
                    Me.RaisePropertyChanged("penaltiesMATCH")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMINOR() As Integer
            Get
                Return Me.penaltiesMINORField
            End Get
            Set
                If (Me.penaltiesMINORField.Equals(value) <> true) Then
                    Me.penaltiesMINORField = value
                    Me.RaisePropertyChanged("penaltiesMINOR")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltiesMISC() As Integer
            Get
                Return Me.penaltiesMISCField
            End Get
            Set
                If (Me.penaltiesMISCField.Equals(value) <> true) Then
                    Me.penaltiesMISCField = value
                    Me.RaisePropertyChanged("penaltiesMISC")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyMinutes() As Integer
            Get
                Return Me.penaltyMinutesField
            End Get
            Set
                If (Me.penaltyMinutesField.Equals(value) <> true) Then
                    Me.penaltyMinutesField = value
                    Me.RaisePropertyChanged("penaltyMinutes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property phoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.phoneNumberField, value) <> true) Then
                    Me.phoneNumberField = value
                    Me.RaisePropertyChanged("phoneNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playedAsGK() As Integer
            Get
                Return Me.playedAsGKField
            End Get
            Set
                If (Me.playedAsGKField.Equals(value) <> true) Then
                    Me.playedAsGKField = value
                    Me.RaisePropertyChanged("playedAsGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playedAsPrimaryGK() As Integer
            Get
                Return Me.playedAsPrimaryGKField
            End Get
            Set
                ' playedAsPrimaryGK follows playedAsGK, because G precedes P. Both come before
                ' every player member, because d precedes r at the sixth letter.
                If (Me.playedAsPrimaryGKField.Equals(value) <> true) Then
                    Me.playedAsPrimaryGKField = value
                    Me.RaisePropertyChanged("playedAsPrimaryGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerAlternativeJerseyNr() As Integer
            Get
                Return Me.playerAlternativeJerseyNrField
            End Get
            Set
                If (Me.playerAlternativeJerseyNrField.Equals(value) <> true) Then
                    Me.playerAlternativeJerseyNrField = value
                    Me.RaisePropertyChanged("playerAlternativeJerseyNr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerJerseyNr() As Integer
            Get
                Return Me.playerJerseyNrField
            End Get
            Set
                If (Me.playerJerseyNrField.Equals(value) <> true) Then
                    Me.playerJerseyNrField = value
                    Me.RaisePropertyChanged("playerJerseyNr")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerNationOlympic1() As String
            Get
                ' playerNationOlympic1 and playerNationOlympic2 are independent. Both may hold the
                ' same text, and either may be Nothing.
                Return Me.playerNationOlympic1Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.playerNationOlympic1Field, value) <> true) Then
                    Me.playerNationOlympic1Field = value
                    Me.RaisePropertyChanged("playerNationOlympic1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerNationOlympic2() As String
            Get
                ' playerdata sorts after playerNationOlympic2, because uppercase N precedes
                ' lowercase d. playerid follows playerdata. playingTime comes after both, because
                ' e precedes i at the fifth letter.
                Return Me.playerNationOlympic2Field
            End Get
            Set
                If (Object.ReferenceEquals(Me.playerNationOlympic2Field, value) <> true) Then
                    Me.playerNationOlympic2Field = value
                    Me.RaisePropertyChanged("playerNationOlympic2")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerdata() As Object
            Get
                ' The getter returns the stored object itself. If that object is mutable, such as
                ' an Integer() array or one of the listed record classes, changing its contents
                ' changes this record without any PropertyChanged event, because the setter is
                ' never called.
                Return Me.playerdataField
            End Get
            Set
                ' Object values are compared by reference. A freshly boxed Integer equal to the
                ' stored one is still a different reference, so assigning 5 over 5 replaces the
                ' value and raises the event every time.
                If (Object.ReferenceEquals(Me.playerdataField, value) <> true) Then
                    ' The setter accepts an object of any type. Membership in the KnownType list
                    ' is checked only when the record is serialized. An unlisted type is therefore
                    ' stored here without error and fails later, when the record is sent.
                    Me.playerdataField = value
                    Me.RaisePropertyChanged("playerdata")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerid() As Integer
            Get
                Return Me.playeridField
            End Get
            Set
                If (Me.playeridField.Equals(value) <> true) Then
                    Me.playeridField = value
                    Me.RaisePropertyChanged("playerid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playingTime() As Integer
            Get
                Return Me.playingTimeField
            End Get
            Set
                If (Me.playingTimeField.Equals(value) <> true) Then
                    Me.playingTimeField = value
                    Me.RaisePropertyChanged("playingTime")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property plusMinus() As Integer
            Get
                Return Me.plusMinusField
            End Get
            Set
                ' plusMinus sorts before points, because l precedes o at the second letter. A
                ' negative value passes this check like any other change.
                If (Me.plusMinusField.Equals(value) <> true) Then
                    Me.plusMinusField = value
                    Me.RaisePropertyChanged("plusMinus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Points is stored as received and is not derived from goalsScored and assists. Changing
        ''' either of those leaves points untouched.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property points() As Integer
            Get
                Return Me.pointsField
            End Get
            Set
                If (Me.pointsField.Equals(value) <> true) Then
                    Me.pointsField = value
                    Me.RaisePropertyChanged("points")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property positionAsString() As String
            Get
                ' positionAsString follows points, because i precedes s at the third letter.
                Return Me.positionAsStringField
            End Get
            Set
                If (Object.ReferenceEquals(Me.positionAsStringField, value) <> true) Then
                    Me.positionAsStringField = value
                    Me.RaisePropertyChanged("positionAsString")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property registerDate() As Date
            Get
                Return Me.registerDateField
            End Get
            Set
                If (Me.registerDateField.Equals(value) <> true) Then
                    Me.registerDateField = value
                    Me.RaisePropertyChanged("registerDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Changing shotsAgainst, shotsSavedByGK or goalsAgainst does not update this value. It
        ''' changes only when it is set directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property savePercentage() As Double
            Get
                Return Me.savePercentageField
            End Get
            Set
                If (Me.savePercentageField.Equals(value) <> true) Then
                    Me.savePercentageField = value
                    Me.RaisePropertyChanged("savePercentage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property secondaryGameLicenseID() As String
            Get
                Return Me.secondaryGameLicenseIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.secondaryGameLicenseIDField, value) <> true) Then
                    Me.secondaryGameLicenseIDField = value
                    Me.RaisePropertyChanged("secondaryGameLicenseID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shifts() As Integer
            Get
                Return Me.shiftsField
            End Get
            Set
                If (Me.shiftsField.Equals(value) <> true) Then
                    Me.shiftsField = value
                    Me.RaisePropertyChanged("shifts")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shootsOrCatches() As String
            Get
                ' shootsOrCatches sorts before shotsAgainst, because o precedes t at the fourth
                ' letter. shifts comes before both, because i precedes o at the third letter.
                Return Me.shootsOrCatchesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.shootsOrCatchesField, value) <> true) Then
                    Me.shootsOrCatchesField = value
                    Me.RaisePropertyChanged("shootsOrCatches")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsAgainst() As Integer
            Get
                Return Me.shotsAgainstField
            End Get
            Set
                If (Me.shotsAgainstField.Equals(value) <> true) Then
                    Me.shotsAgainstField = value
                    Me.RaisePropertyChanged("shotsAgainst")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsBlockedAsDefender() As Integer
            Get
                Return Me.shotsBlockedAsDefenderField
            End Get
            Set
                ' shotsBlockedAsDefender sorts before shotsBlockedByDefender, because A precedes
                ' B. The two counts are set independently.
                If (Me.shotsBlockedAsDefenderField.Equals(value) <> true) Then
                    Me.shotsBlockedAsDefenderField = value
                    Me.RaisePropertyChanged("shotsBlockedAsDefender")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsBlockedByDefender() As Integer
            Get
                Return Me.shotsBlockedByDefenderField
            End Get
            Set
                If (Me.shotsBlockedByDefenderField.Equals(value) <> true) Then
                    Me.shotsBlockedByDefenderField = value
                    Me.RaisePropertyChanged("shotsBlockedByDefender")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsMissed() As Integer
            Get
                Return Me.shotsMissedField
            End Get
            Set
                If (Me.shotsMissedField.Equals(value) <> true) Then
                    Me.shotsMissedField = value
                    Me.RaisePropertyChanged("shotsMissed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsOnGoal() As Integer
            Get
                Return Me.shotsOnGoalField
            End Get
            Set
                If (Me.shotsOnGoalField.Equals(value) <> true) Then
                    Me.shotsOnGoalField = value
                    Me.RaisePropertyChanged("shotsOnGoal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsSavedByGK() As Integer
            Get
                Return Me.shotsSavedByGKField
            End Get
            Set
                If (Me.shotsSavedByGKField.Equals(value) <> true) Then
                    Me.shotsSavedByGKField = value
                    Me.RaisePropertyChanged("shotsSavedByGK")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsSlap() As Integer
            Get
                Return Me.shotsSlapField
            End Get
            Set
                If (Me.shotsSlapField.Equals(value) <> true) Then
                    Me.shotsSlapField = value
                    Me.RaisePropertyChanged("shotsSlap")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsSnap() As Integer
            Get
                Return Me.shotsSnapField
            End Get
            Set
                If (Me.shotsSnapField.Equals(value) <> true) Then
                    Me.shotsSnapField = value
                    Me.RaisePropertyChanged("shotsSnap")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsTipped() As Integer
            Get
                Return Me.shotsTippedField
            End Get
            Set
                ' shotsTipped sorts before shotsTotalIncludingMissedOrBlocked, because i precedes
                ' o at the seventh letter.
                If (Me.shotsTippedField.Equals(value) <> true) Then
                    Me.shotsTippedField = value
                    Me.RaisePropertyChanged("shotsTipped")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This total is independent of shotsOnGoal, shotsMissed and the blocked counts, and the
        ''' class enforces no sum between them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsTotalIncludingMissedOrBlocked() As Integer
            Get
                Return Me.shotsTotalIncludingMissedOrBlockedField
            End Get
            Set
                If (Me.shotsTotalIncludingMissedOrBlockedField.Equals(value) <> true) Then
                    Me.shotsTotalIncludingMissedOrBlockedField = value
                    Me.RaisePropertyChanged("shotsTotalIncludingMissedOrBlocked")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsWrist() As Integer
            Get
                Return Me.shotsWristField
            End Get
            Set
                If (Me.shotsWristField.Equals(value) <> true) Then
                    Me.shotsWristField = value
                    Me.RaisePropertyChanged("shotsWrist")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sogOnGameReport() As Integer
            Get
                ' sogOnGameReport sorts after every shots member, because h precedes o at the
                ' second letter, and before specialPermission, because o precedes p.
                Return Me.sogOnGameReportField
            End Get
            Set
                ' sogOnGameReport and shotsOnGoal are stored separately. Setting one raises no
                ' event for the other.
                If (Me.sogOnGameReportField.Equals(value) <> true) Then
                    Me.sogOnGameReportField = value
                    Me.RaisePropertyChanged("sogOnGameReport")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property specialPermission() As String
            Get
                Return Me.specialPermissionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.specialPermissionField, value) <> true) Then
                    Me.specialPermissionField = value
                    Me.RaisePropertyChanged("specialPermission")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdBadBoyDuration() As Integer
            Get
                ' streakColdBadBoyDuration sorts before streakColdBadBoySince, because D precedes
                ' S. All the cold members come before the hot ones, because C precedes H.
                Return Me.streakColdBadBoyDurationField
            End Get
            Set
                If (Me.streakColdBadBoyDurationField.Equals(value) <> true) Then
                    Me.streakColdBadBoyDurationField = value
                    Me.RaisePropertyChanged("streakColdBadBoyDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdBadBoySince() As Date
            Get
                Return Me.streakColdBadBoySinceField
            End Get
            Set
                ' Assigning Date.MinValue here raises an event if a real date was stored.
                ' Afterwards the record reads the same as one whose element was absent.
                If (Me.streakColdBadBoySinceField.Equals(value) <> true) Then
                    Me.streakColdBadBoySinceField = value
                    Me.RaisePropertyChanged("streakColdBadBoySince")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdGoalDuration() As Integer
            Get
                Return Me.streakColdGoalDurationField
            End Get
            Set
                If (Me.streakColdGoalDurationField.Equals(value) <> true) Then
                    Me.streakColdGoalDurationField = value
                    Me.RaisePropertyChanged("streakColdGoalDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdGoalSince() As Date
            Get
                Return Me.streakColdGoalSinceField
            End Get
            Set
                If (Me.streakColdGoalSinceField.Equals(value) <> true) Then
                    Me.streakColdGoalSinceField = value
                    Me.RaisePropertyChanged("streakColdGoalSince")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdPointsDuration() As Integer
            Get
                Return Me.streakColdPointsDurationField
            End Get
            Set
                If (Me.streakColdPointsDurationField.Equals(value) <> true) Then
                    Me.streakColdPointsDurationField = value
                    Me.RaisePropertyChanged("streakColdPointsDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdPointsSince() As Date
            Get
                Return Me.streakColdPointsSinceField
            End Get
            Set
                If (Me.streakColdPointsSinceField.Equals(value) <> true) Then
                    Me.streakColdPointsSinceField = value
                    Me.RaisePropertyChanged("streakColdPointsSince")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotBadBoyDuration() As Integer
            Get
                Return Me.streakHotBadBoyDurationField
            End Get
            Set
                If (Me.streakHotBadBoyDurationField.Equals(value) <> true) Then
                    Me.streakHotBadBoyDurationField = value
                    Me.RaisePropertyChanged("streakHotBadBoyDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotBadBoyPIM() As Integer
            Get
                Return Me.streakHotBadBoyPIMField
            End Get
            Set
                ' streakHotBadBoyPIM sorts between streakHotBadBoyDuration and
                ' streakHotBadBoySince, because D, P and S fall in that order.
                If (Me.streakHotBadBoyPIMField.Equals(value) <> true) Then
                    Me.streakHotBadBoyPIMField = value
                    Me.RaisePropertyChanged("streakHotBadBoyPIM")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotBadBoySince() As Date
            Get
                Return Me.streakHotBadBoySinceField
            End Get
            Set
                If (Me.streakHotBadBoySinceField.Equals(value) <> true) Then
                    Me.streakHotBadBoySinceField = value
                    Me.RaisePropertyChanged("streakHotBadBoySince")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotGoalDuration() As Integer
            Get
                Return Me.streakHotGoalDurationField
            End Get
            Set
                If (Me.streakHotGoalDurationField.Equals(value) <> true) Then
                    Me.streakHotGoalDurationField = value
                    Me.RaisePropertyChanged("streakHotGoalDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotGoalGoals() As Integer
            Get
                Return Me.streakHotGoalGoalsField
            End Get
            Set
                ' streakHotGoalGoals sorts between streakHotGoalDuration and streakHotGoalSince,
                ' because D, G and S fall in that order. Its value is not checked against any
                ' goals field.
                If (Me.streakHotGoalGoalsField.Equals(value) <> true) Then
                    Me.streakHotGoalGoalsField = value
                    Me.RaisePropertyChanged("streakHotGoalGoals")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotGoalSince() As Date
            Get
                Return Me.streakHotGoalSinceField
            End Get
            Set
                If (Me.streakHotGoalSinceField.Equals(value) <> true) Then
                    Me.streakHotGoalSinceField = value
                    Me.RaisePropertyChanged("streakHotGoalSince")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotPointsDuration() As Integer
            Get
                Return Me.streakHotPointsDurationField
            End Get
            Set
                If (Me.streakHotPointsDurationField.Equals(value) <> true) Then
                    Me.streakHotPointsDurationField = value
                    Me.RaisePropertyChanged("streakHotPointsDuration")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotPointsPoints() As Integer
            Get
                Return Me.streakHotPointsPointsField
            End Get
            Set
                If (Me.streakHotPointsPointsField.Equals(value) <> true) Then
                    Me.streakHotPointsPointsField = value
                    Me.RaisePropertyChanged("streakHotPointsPoints")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakHotPointsSince() As Date
            Get
                Return Me.streakHotPointsSinceField
            End Get
            Set
                If (Me.streakHotPointsSinceField.Equals(value) <> true) Then
                    Me.streakHotPointsSinceField = value
                    Me.RaisePropertyChanged("streakHotPointsSince")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property takeAways() As Integer
            Get
                ' takeAways sorts before takeawaysDefensiveZone, because uppercase A precedes
                ' lowercase a at the fifth letter.
                Return Me.takeAwaysField
            End Get
            Set
                If (Me.takeAwaysField.Equals(value) <> true) Then
                    Me.takeAwaysField = value
                    Me.RaisePropertyChanged("takeAways")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property takeawaysDefensiveZone() As Integer
            Get
                Return Me.takeawaysDefensiveZoneField
            End Get
            Set
                If (Me.takeawaysDefensiveZoneField.Equals(value) <> true) Then
                    Me.takeawaysDefensiveZoneField = value
                    Me.RaisePropertyChanged("takeawaysDefensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property takeawaysNeutralZone() As Integer
            Get
                Return Me.takeawaysNeutralZoneField
            End Get
            Set
                If (Me.takeawaysNeutralZoneField.Equals(value) <> true) Then
                    Me.takeawaysNeutralZoneField = value
                    Me.RaisePropertyChanged("takeawaysNeutralZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property takeawaysOffensiveZone() As Integer
            Get
                Return Me.takeawaysOffensiveZoneField
            End Get
            Set
                If (Me.takeawaysOffensiveZoneField.Equals(value) <> true) Then
                    Me.takeawaysOffensiveZoneField = value
                    Me.RaisePropertyChanged("takeawaysOffensiveZone")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingFirstStar() As Integer
            Get
                Return Me.votingFirstStarField
            End Get
            Set
                ' votingFirstStar, votingSecondStar and votingThirdStar sort in the order F, S, T.
                ' Each is set on its own.
                If (Me.votingFirstStarField.Equals(value) <> true) Then
                    Me.votingFirstStarField = value
                    Me.RaisePropertyChanged("votingFirstStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingSecondStar() As Integer
            Get
                Return Me.votingSecondStarField
            End Get
            Set
                If (Me.votingSecondStarField.Equals(value) <> true) Then
                    Me.votingSecondStarField = value
                    Me.RaisePropertyChanged("votingSecondStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingThirdStar() As Integer
            Get
                Return Me.votingThirdStarField
            End Get
            Set
                If (Me.votingThirdStarField.Equals(value) <> true) Then
                    Me.votingThirdStarField = value
                    Me.RaisePropertyChanged("votingThirdStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property weight() As Integer
            Get
                ' weight is the last member on the wire, because w follows every other initial
                ' letter used in this class.
                Return Me.weightField
            End Get
            Set
                If (Me.weightField.Equals(value) <> true) Then
                    Me.weightField = value
                    Me.RaisePropertyChanged("weight")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on the thread that calls the setter. Windows Forms controls
        ''' bound to this record must only be touched on the UI thread, so bound properties should
        ''' be set there. DataContractSerializer does not run a constructor and starts with no
        ''' subscribers, so no notifications fire while a record is being deserialized.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own members with this same
        ''' helper. RaiseEvent does nothing when no handler is attached. An exception thrown by a
        ''' handler propagates out of the property setter after the field has already been changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built on each call, and the sender passed is Me,
            ' so a handler shared by several records can tell which record changed. Attached
            ' handlers run one after another, in the order they were attached.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
