Option Strict On
Option Explicit On


Namespace zennevik2WS
    
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsSinglePlayer", [Namespace]:="http://schemas.datacontract.org/2004/07/LOSwebservice"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsAllGames)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsSingleGame())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsSingleGame)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsAllTeams)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsSingleTeam())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsSingleTeam)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsAllPlayers)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsSinglePlayer())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.CompleteGameReport)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsTeam)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsThreeStars)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsAction())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsAction)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGameOfficial())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGameOfficial)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGameWinningShot())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGameWinningShot)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGamedata)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGKchange())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGKchange)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGoal())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsGoal)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsPenalty())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsPenalty)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsPuckPosition())),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsPuckPosition)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(WCFClient.zennevik2WS.clsSignatureBlock))>  _
    Partial Public Class clsSinglePlayer
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' clsSinglePlayer carries one person's profile and statistics between client and service.
        ''' The contract Name and Namespace and every member name must match what the service
        ''' declares, or fields silently arrive as defaults. Each private field backs the public
        ''' property of the same name without the Field suffix. The extension buffer is excluded
        ''' from binary serialization, so an instance copied that way loses the undeclared members
        ''' it carried.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary stream written without this field still load, leaving the
        ''' field at its default. The same holds for every field marked this way below, and for
        ''' Integer fields the default is 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllPlayoffsField As Integer
        
        ''' <summary>
        ''' Binary serialization stores this value under the field name
        ''' AssistsScoredAllSeasonsField, while data contract messages use the property name
        ''' AssistsScoredAllSeasons. The two names are independent, so renaming one leaves the other
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredAllSeasonsField As Integer
        
        ''' <summary>
        ''' Only the DataMember properties below shape the contract. The order in which these
        ''' private fields are declared has no effect on how a message is laid out.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisPlayoffField As Integer
        
        ''' <summary>
        ''' A New instance starts this field at 0. So does an object built by the data contract
        ''' reader, which creates instances without running a constructor.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssistsScoredThisSeasonField As Integer
        
        ''' <summary>
        ''' Four goal fields cover the same scopes as the four assist fields above: All or This,
        ''' crossed with Playoffs or Season. The names are plural for All and singular for This.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GoalsScoredThisSeasonField As Integer
        
        ''' <summary>
        ''' Holds whatever line number was set or received. Nothing in this class limits it to a
        ''' range.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LineupLineField As Integer
        
        ''' <summary>
        ''' Four penalty-minute scope fields, laid out like the goal and assist scopes. Each holds
        ''' its own total.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllPlayoffsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMAllSeasonsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisPlayoffField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PIMThisSeasonField As Integer
        
        ''' <summary>
        ''' The PShot fields form two pairs, attempts and successes, over two scopes, Ever and
        ''' ThisGame, giving four separate counters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsEverField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotAttemptsThisGameField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessEverField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PShotSuccessThisGameField As Integer
        
        ''' <summary>
        ''' A missing value leaves Nothing here, not "". Code reading any of the string members must
        ''' handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private academicTitleField As String
        
        ''' <summary>
        ''' Each address part is its own field, so one part can be Nothing while the others hold
        ''' text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressCityField As String
        
        ''' <summary>
        ''' The only address part held as a number. It starts at 0, and a message that leaves it out
        ''' also leaves 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressNationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressStreetField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private addressZipcodeField As String
        
        ''' <summary>
        ''' A missing value leaves Date.MinValue, which looks the same as a message that really sent
        ''' that value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assignmentEndDateField As Date
        
        ''' <summary>
        ''' Starts at Date.MinValue like the end date, so on a New instance the start and end dates
        ''' compare equal.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assignmentStartDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private assistsField As Integer
        
        ''' <summary>
        ''' A missing value leaves 0.0, which cannot be told apart from a real zero average.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private averageScoringDistanceField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private captainField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private collegeField As String
        
        ''' <summary>
        ''' Stays at Date.MinValue with Kind Unspecified until it is set or filled from a message.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private dateOfBirthField As Date
        
        ''' <summary>
        ''' A missing value leaves False, the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private document1ExistsField As Boolean
        
        ''' <summary>
        ''' Independent of document1ExistsField. Both start False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private document2ExistsField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private emailAddressField As String
        
        ''' <summary>
        ''' The two extra fields are plain strings that start as Nothing, like every String field
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private extra2Field As String
        
        ''' <summary>
        ''' The faceoff fields hold a total of opportunities and a total of successes. Each is also
        ''' split into defensive, neutral and offensive zone counts, for eight counters in all.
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
        ''' A missing value leaves 0D with scale zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private federationPointValueField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private firstNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameLicenseIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameLicenseTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gameOfficialIDField As String
        
        ''' <summary>
        ''' Four game-result counters, each set on its own with no shared total.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesLostField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesPlayedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesTiedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private gamesWonField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private genderField As Integer
        
        ''' <summary>
        ''' The giveaway fields hold one total and three zone counts, four counters in all.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveAwaysField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveawaysDefensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveawaysNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private giveawaysOffensiveZoneField As Integer
        
        ''' <summary>
        ''' One of two Double fields, with averageScoringDistanceField. Both start at 0.0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalAgainstAverageField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsAgainstField As Integer
        
        ''' <summary>
        ''' Nine fields hold received goals by net area, numbered 1 to 9.
        ''' </summary>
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
        ''' Ten fields hold received goals by rink zone, numbered 0 to 9.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredField As Integer
        
        ''' <summary>
        ''' The scored net-area fields mirror the received ones: nine fields numbered 1 to 9.
        ''' </summary>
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
        ''' The scored rink-zone fields mirror the received ones: ten fields numbered 0 to 9.
        ''' </summary>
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
        ''' Four goal counts by shot type: slap, snap, tipped and wrist.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredSlapField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredSnapField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredTippedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private goalsScoredWristField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private heightField As Integer
        
        ''' <summary>
        ''' Three hit counters (clean, penalty and taken), each stored separately.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsCleanField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsPenaltyField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private hitsTakenField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private isHomeTeamField As Boolean
        
        ''' <summary>
        ''' Four isTeamBest flags, all starting False.
        ''' </summary>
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private organiceLightPlayerIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private penaltyMinutesField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private phoneNumberField As String
        
        ''' <summary>
        ''' Two goalkeeper counters, held as Integer rather than Boolean.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playedAsGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playedAsPrimaryGKField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerAlternativeJerseyNrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerJerseyNrField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerNationOlympic1Field As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerNationOlympic2Field As String
        
        ''' <summary>
        ''' A missing value leaves Nothing, the only field of reference type besides the strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playerdataField As Object
        
        ''' <summary>
        ''' The only player identifier held as a number. The official and license identifiers below
        ''' and above are strings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playeridField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private playingTimeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private plusMinusField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private pointsField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private positionAsStringField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private registerDateField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private secondaryGameLicenseIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shiftsField As Integer
        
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private shotsSavedByGKField As Integer
        
        ''' <summary>
        ''' Four shot counts by type, matching the four goal-by-type fields.
        ''' </summary>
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private sogOnGameReportField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private specialPermissionField As String
        
        ''' <summary>
        ''' Streak fields come in groups. Each cold streak (BadBoy, Goal, Points) has a duration and
        ''' a since date, and each hot streak adds a count, giving six cold fields and nine hot
        ''' ones.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakColdBadBoyDurationField As Integer
        
        ''' <summary>
        ''' Each Since field starts at Date.MinValue, so a streak that was never set reports that
        ''' date.
        ''' </summary>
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotBadBoyPIMField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotBadBoySinceField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private streakHotGoalDurationField As Integer
        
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
        
        ''' <summary>
        ''' One takeaway total and three zone counts, the same layout as the giveaway fields.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeAwaysField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeawaysDefensiveZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeawaysNeutralZoneField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private takeawaysOffensiveZoneField As Integer
        
        ''' <summary>
        ''' Three star-voting counters, one per star.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingFirstStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingSecondStarField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private votingThirdStarField As Integer
        
        ''' <summary>
        ''' The last backing field. Like the other Integer fields here, it starts at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private weightField As Integer
        
        ''' <summary>
        ''' Holds whatever members an incoming message carried that this class does not declare.
        ''' Sending this same instance back writes them out again unchanged. Replacing or clearing
        ''' it drops them from every later message.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Nothing on an instance created with New, and stays Nothing until the object is
                ' filled from a message; readers must allow for that.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike every other setter here, this one raises no change notification, so
                ' bindings never see this value change.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each DataMember takes its wire name from the property name, case included. With no Order
        ''' set, the serializer writes members in ordinal name order, so every name starting with an
        ''' upper-case letter (AssistsScoredAllPlayoffs through PShotSuccessThisGame) comes before
        ''' academicTitle. IsRequired is off, so an absent element leaves the field at its default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllPlayoffs() As Integer
            Get
                ' Returns the field directly with no computation. A read straight after a set
                ' returns exactly the value just assigned.
                Return Me.AssistsScoredAllPlayoffsField
            End Get
            Set
                ' Integer.Equals compares values. Assigning 7 over a stored 7 stores nothing and
                ' raises nothing; only a different number gets past this test.
                If (Me.AssistsScoredAllPlayoffsField.Equals(value) <> true) Then
                    ' Stored before the event is raised, so handlers that read the property back
                    ' get the new value.
                    Me.AssistsScoredAllPlayoffsField = value
                    ' This line also runs while a message is being read, because the data contract
                    ' reader fills members through these setters. An element holding 4 stores 4
                    ' and reaches RaisePropertyChanged.
                    Me.RaisePropertyChanged("AssistsScoredAllPlayoffs")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' On the wire this element follows AssistsScoredAllPlayoffs. Both share the prefix
        ''' AssistsScoredAll, and P sorts before S.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredAllSeasons() As Integer
            Get
                Return Me.AssistsScoredAllSeasonsField
            End Get
            Set
                ' When the reader meets a 0 element here, it finds it equal to the starting 0, so
                ' it stores nothing and raises nothing. The outcome is the same as an absent
                ' element.
                If (Me.AssistsScoredAllSeasonsField.Equals(value) <> true) Then
                    Me.AssistsScoredAllSeasonsField = value
                    Me.RaisePropertyChanged("AssistsScoredAllSeasons")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Sorts after both AssistsScoredAll members because T follows A.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisPlayoff() As Integer
            Get
                Return Me.AssistsScoredThisPlayoffField
            End Get
            Set
                ' Example: set to 2, then 2 again, then 3. The first and third calls store and
                ' raise; this test skips the second.
                If (Me.AssistsScoredThisPlayoffField.Equals(value) <> true) Then
                    Me.AssistsScoredThisPlayoffField = value
                    Me.RaisePropertyChanged("AssistsScoredThisPlayoff")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The last of the four assist scopes on the wire. GoalsScoredAllPlayoffs comes right after
        ''' it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssistsScoredThisSeason() As Integer
            Get
                Return Me.AssistsScoredThisSeasonField
            End Get
            Set
                ' AssistsScoredThisSeason += 1 reads through the getter and then writes through
                ' this setter. No lock spans the two steps, so two threads incrementing at once
                ' can both read 5 and both store 6.
                If (Me.AssistsScoredThisSeasonField.Equals(value) <> true) Then
                    Me.AssistsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("AssistsScoredThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The All and This scopes are separate members. Setting GoalsScoredThisSeason to 2 leaves
        ''' GoalsScoredAllSeasons unchanged and raises only its own name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllPlayoffs() As Integer
            Get
                Return Me.GoalsScoredAllPlayoffsField
            End Get
            Set
                If (Me.GoalsScoredAllPlayoffsField.Equals(value) <> true) Then
                    Me.GoalsScoredAllPlayoffsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllPlayoffs")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' EmitDefaultValue is left at its default, so a 0 here is still written as an element. The
        ''' service receives this member in every message built from this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredAllSeasons() As Integer
            Get
                Return Me.GoalsScoredAllSeasonsField
            End Get
            Set
                ' Uses the Integer overload of Equals, so the comparison is done on the two
                ' numbers directly without boxing either one.
                If (Me.GoalsScoredAllSeasonsField.Equals(value) <> true) Then
                    Me.GoalsScoredAllSeasonsField = value
                    Me.RaisePropertyChanged("GoalsScoredAllSeasons")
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
        
        ''' <summary>
        ''' The last Goals scope in wire order. LineupLine follows it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GoalsScoredThisSeason() As Integer
            Get
                Return Me.GoalsScoredThisSeasonField
            End Get
            Set
                ' Only the field named here changes. The season and playoff scopes are separate,
                ' so a handler that tracks all four goal scopes must react to each of the four
                ' names.
                If (Me.GoalsScoredThisSeasonField.Equals(value) <> true) Then
                    Me.GoalsScoredThisSeasonField = value
                    Me.RaisePropertyChanged("GoalsScoredThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Starts with an upper-case letter while most members do not, which puts it in wire order
        ''' after GoalsScoredThisSeason and before PIMAllPlayoffs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LineupLine() As Integer
            Get
                Return Me.LineupLineField
            End Get
            Set
                ' Assigning the line it already holds, for example 2 over 2, raises nothing.
                ' Handlers see an event only when the line number really moves.
                If (Me.LineupLineField.Equals(value) <> true) Then
                    Me.LineupLineField = value
                    Me.RaisePropertyChanged("LineupLine")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The four PIM scopes are stored side by side with no link between them or to
        ''' penaltyMinutes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PIMAllPlayoffs() As Integer
            Get
                Return Me.PIMAllPlayoffsField
            End Get
            Set
                ' Written on the wire as an xs:int element. A value with a fraction or outside the
                ' Integer range cannot be read into this member.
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
                ' Season and playoff penalty minutes are independent, so moving PIMThisSeason from
                ' 4 to 6 leaves PIMAllSeasons where it was.
                If (Me.PIMAllSeasonsField.Equals(value) <> true) Then
                    Me.PIMAllSeasonsField = value
                    Me.RaisePropertyChanged("PIMAllSeasons")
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
        Public Property PIMThisSeason() As Integer
            Get
                Return Me.PIMThisSeasonField
            End Get
            Set
                If (Me.PIMThisSeasonField.Equals(value) <> true) Then
                    Me.PIMThisSeasonField = value
                    Me.RaisePropertyChanged("PIMThisSeason")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Attempts and successes are separate counters. Nothing here keeps PShotSuccessEver at or
        ''' below PShotAttemptsEver.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsEver() As Integer
            Get
                Return Me.PShotAttemptsEverField
            End Get
            Set
                ' Each of the four PShot setters compares only against its own previous value and
                ' raises only its own name.
                If (Me.PShotAttemptsEverField.Equals(value) <> true) Then
                    Me.PShotAttemptsEverField = value
                    Me.RaisePropertyChanged("PShotAttemptsEver")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The ThisGame counters are not folded into the Ever counters here; each changes only when
        ''' set directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PShotAttemptsThisGame() As Integer
            Get
                Return Me.PShotAttemptsThisGameField
            End Get
            Set
                ' Starts at 0 on each new instance. Nothing here resets it between games; it keeps
                ' the last value set or received.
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
                ' Example: with PShotAttemptsEver at 4, setting PShotSuccessEver to 6 stores 6
                ' without complaint.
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
                ' Recording one successful shot in both scopes takes two assignments,
                ' PShotSuccessThisGame and PShotSuccessEver, and each raises its own event.
                If (Me.PShotSuccessThisGameField.Equals(value) <> true) Then
                    Me.PShotSuccessThisGameField = value
                    Me.RaisePropertyChanged("PShotSuccessThisGame")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property academicTitle() As String
            Get
                ' Returns the stored reference, which may be Nothing, an empty string or text. A
                ' caller who calls methods such as Trim on it must check for Nothing first.
                Return Me.academicTitleField
            End Get
            Set
                ' Strings are compared here by reference, not by text. Two separate instances
                ' holding the same text count as different and raise the event. The same literal
                ' assigned twice is one interned instance and raises once. Nothing over Nothing
                ' raises nothing, while changing Nothing to "" does raise.
                If (Object.ReferenceEquals(Me.academicTitleField, value) <> true) Then
                    ' Because the test is by reference, b.academicTitle = a.academicTitle stores
                    ' the very same string object. Repeating that assignment then raises nothing.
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
                ' Every string read from a message is a new instance. Assigning addressCity from
                ' one freshly read object to another therefore raises even when both texts are
                ' equal.
                If (Object.ReferenceEquals(Me.addressCityField, value) <> true) Then
                    Me.addressCityField = value
                    Me.RaisePropertyChanged("addressCity")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The nation is an Integer while the other address parts are strings. An absent element
        ''' gives 0 rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property addressNationID() As Integer
            Get
                Return Me.addressNationIDField
            End Get
            Set
                ' A nation ID of 0 cannot be told apart from no nation. The setter treats 0 like
                ' any other number.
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
                ' Text built at run time by joining two non-empty parts is a new instance each
                ' time. Assigning equal rebuilt text therefore raises again.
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
                ' Kept as a String, so leading zeros and letters survive unchanged.
                If (Object.ReferenceEquals(Me.addressZipcodeField, value) <> true) Then
                    ' Stored exactly as given, with no trimming or upper-casing. " 123" and "123"
                    ' are different values.
                    Me.addressZipcodeField = value
                    Me.RaisePropertyChanged("addressZipcode")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The start and end dates are not checked against each other here; each setter accepts any
        ''' Date.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assignmentEndDate() As Date
            Get
                ' Returns the stored Date with the Kind it arrived with. Comparing it against Now
                ' or UtcNow must take that Kind into account.
                Return Me.assignmentEndDateField
            End Get
            Set
                ' Date.Equals compares ticks only and ignores Kind. A Utc value assigned over a
                ' Local value with the same ticks is treated as no change: the old Kind stays and
                ' no event fires.
                If (Me.assignmentEndDateField.Equals(value) <> true) Then
                    ' The data contract writer writes this as xs:dateTime. A Utc value gets a Z
                    ' suffix, a Local value gets an offset, and an Unspecified value gets neither.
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
                ' Example: the same date and time assigned twice raises once. A value one second
                ' later differs in ticks and raises again.
                If (Me.assignmentStartDateField.Equals(value) <> true) Then
                    Me.assignmentStartDateField = value
                    Me.RaisePropertyChanged("assignmentStartDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An element whose number does not fit in Integer makes reading the whole message fail,
        ''' rather than being clipped to the Integer range.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property assists() As Integer
            Get
                Return Me.assistsField
            End Get
            Set
                ' With the default overflow checking, assists += 1 at Integer.MaxValue throws
                ' OverflowException in the addition, before this setter runs. The stored count
                ' stays unchanged.
                If (Me.assistsField.Equals(value) <> true) Then
                    Me.assistsField = value
                    Me.RaisePropertyChanged("assists")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Double on the wire: NaN and the infinities are written as NaN, INF and -INF and read
        ''' back as the same values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property averageScoringDistance() As Double
            Get
                Return Me.averageScoringDistanceField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Storing NaN
                ' over NaN raises nothing, and assigning -0.0 over 0.0 leaves the positive zero
                ' stored.
                If (Me.averageScoringDistanceField.Equals(value) <> true) Then
                    ' Doubles are compared bit for bit apart from the NaN and zero cases. 0.1 +
                    ' 0.2 stored over 0.3 therefore counts as a change and raises.
                    Me.averageScoringDistanceField = value
                    Me.RaisePropertyChanged("averageScoringDistance")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Held as String, not Boolean, so whatever text the service sends is kept as is.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property captain() As String
            Get
                Return Me.captainField
            End Get
            Set
                ' "C" and "c" are different strings, as is any new instance of the same text.
                ' Nothing here normalises the value before the reference test.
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
                ' Setting college to Nothing over text raises once. Setting Nothing again raises
                ' nothing, since both references are Nothing.
                If (Object.ReferenceEquals(Me.collegeField, value) <> true) Then
                    Me.collegeField = value
                    Me.RaisePropertyChanged("college")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property dateOfBirth() As Date
            Get
                ' A value the service sends without a zone offset comes back with Kind
                ' Unspecified, so comparisons against Local or Utc dates must account for that.
                Return Me.dateOfBirthField
            End Get
            Set
                ' The time of day is part of the comparison. The same day at 00:00 and at 12:00
                ' count as different, and each is kept as sent.
                If (Me.dateOfBirthField.Equals(value) <> true) Then
                    Me.dateOfBirthField = value
                    Me.RaisePropertyChanged("dateOfBirth")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Only a flag. The two document flags are independent and say nothing about content held
        ''' elsewhere.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property document1Exists() As Boolean
            Get
                Return Me.document1ExistsField
            End Get
            Set
                ' Toggling with document1Exists = Not document1Exists always changes the value, so
                ' it always raises.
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
                ' Written as xs:boolean, "true" or "false". Reading also accepts "1" and "0", as
                ' that schema type allows.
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
                ' The address format is not checked. Any string, empty or Nothing is stored once
                ' its reference differs.
                If (Object.ReferenceEquals(Me.emailAddressField, value) <> true) Then
                    Me.emailAddressField = value
                    Me.RaisePropertyChanged("emailAddress")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Passed through untouched; nothing here reads or validates the two extra strings.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property extra1() As String
            Get
                Return Me.extra1Field
            End Get
            Set
                ' Whatever the service puts here goes back out unchanged, as long as the caller
                ' does not assign it.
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
                ' A handler listening to both extras must check the name, because each setter
                ' raises only its own.
                If (Object.ReferenceEquals(Me.extra2Field, value) <> true) Then
                    Me.extra2Field = value
                    Me.RaisePropertyChanged("extra2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The totals are faceoffOpp and faceoffSuccess, while the per-zone members use the
        ''' prefixes faceoffOpp and faceoffSuc. Lookups by name must use these exact spellings.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffOpp() As Integer
            Get
                Return Me.faceoffOppField
            End Get
            Set
                ' Setting the total to 9 leaves the three zone counts unchanged. No per-zone value
                ' is derived from it.
                If (Me.faceoffOppField.Equals(value) <> true) Then
                    Me.faceoffOppField = value
                    Me.RaisePropertyChanged("faceoffOpp")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' On the wire, all faceoffOpp members come first: the total, then defensive, neutral and
        ''' offensive. Next come the three faceoffSuc zone members, because Suc followed by an
        ''' upper-case D, N or O sorts before Succ. faceoffSuccess ends the group.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffOppDefensiveZone() As Integer
            Get
                Return Me.faceoffOppDefensiveZoneField
            End Get
            Set
                ' Setting the three opportunity zone counts to 2, 3 and 4 leaves faceoffOpp where
                ' it was. A total of 9 appears only when faceoffOpp is set to 9 directly.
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
                ' Each zone count raises only its own name, so a display of faceoffOpp is not
                ' refreshed by this setter.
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
                ' Successes per zone are not compared with opportunities per zone.
                ' faceoffSucDefensiveZone at 5 with faceoffOppDefensiveZone at 3 is stored as
                ' given.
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
                ' A win rate built from these, such as faceoffSucOffensiveZone /
                ' faceoffOppOffensiveZone, uses VB's Double division. 0/0 gives NaN rather than
                ' throwing.
                If (Me.faceoffSucOffensiveZoneField.Equals(value) <> true) Then
                    Me.faceoffSucOffensiveZoneField = value
                    Me.RaisePropertyChanged("faceoffSucOffensiveZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The per-zone counts are separate members. Setting faceoffSucOffensiveZone to 4 does not
        ''' move this total or raise its name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property faceoffSuccess() As Integer
            Get
                Return Me.faceoffSuccessField
            End Get
            Set
                ' Successes are not checked against faceoffOpp, so the total success count can
                ' exceed the total opportunity count.
                If (Me.faceoffSuccessField.Equals(value) <> true) Then
                    Me.faceoffSuccessField = value
                    Me.RaisePropertyChanged("faceoffSuccess")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps exact decimal fractions, so 0.1 stays 0.1 here, unlike the Double members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property federationPointValue() As Decimal
            Get
                ' Returns the Decimal with the scale it was stored with. Formatting it without a
                ' format string shows 1.0 and 1.00 differently.
                Return Me.federationPointValueField
            End Get
            Set
                ' Decimal.Equals compares numeric value, not scale. Assigning 1.00 over a stored
                ' 1.0 counts as no change, so 1.0 with its single decimal place stays and is what
                ' goes back on the wire.
                If (Me.federationPointValueField.Equals(value) <> true) Then
                    ' Written as xs:decimal, in plain digits with no exponent, so the value's
                    ' digits after the point are sent as stored.
                    Me.federationPointValueField = value
                    Me.RaisePropertyChanged("federationPointValue")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Name parts are stored separately; nothing here builds a full name from them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property firstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                ' An empty first name and a Nothing first name are different states. Moving from
                ' one to the other raises.
                If (Object.ReferenceEquals(Me.firstNameField, value) <> true) Then
                    Me.firstNameField = value
                    Me.RaisePropertyChanged("firstName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Primary and secondary license IDs are independent strings. Equal text in both is not
        ''' rejected.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameLicenseID() As String
            Get
                Return Me.gameLicenseIDField
            End Get
            Set
                ' Leading or trailing spaces are kept. An ID of "A1 " differs from "A1" here and
                ' on the wire.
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
                ' The license type is free text. Nothing here ties it to gameLicenseID or checks
                ' its value.
                If (Object.ReferenceEquals(Me.gameLicenseTypeField, value) <> true) Then
                    Me.gameLicenseTypeField = value
                    Me.RaisePropertyChanged("gameLicenseType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike playerid, this identifier is a String. Nothing, "" and text are three distinct
        ''' states, and leading zeros survive.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gameOfficialID() As String
            Get
                Return Me.gameOfficialIDField
            End Get
            Set
                ' Because this is a String, an ID of "007" and one of "7" are stored and sent as
                ' different values.
                If (Object.ReferenceEquals(Me.gameOfficialIDField, value) <> true) Then
                    Me.gameOfficialIDField = value
                    Me.RaisePropertyChanged("gameOfficialID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Won, lost, tied and played are stored independently. On a New instance, setting won to
        ''' 5, lost to 3 and tied to 1 still leaves gamesPlayed at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesLost() As Integer
            Get
                Return Me.gamesLostField
            End Get
            Set
                ' Adding a loss takes one assignment here. gamesPlayed must be raised separately
                ' if it should reflect that loss.
                If (Me.gamesLostField.Equals(value) <> true) Then
                    Me.gamesLostField = value
                    Me.RaisePropertyChanged("gamesLost")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gamesPlayed() As Integer
            Get
                Return Me.gamesPlayedField
            End Get
            Set
                ' A rate such as gamesWon / gamesPlayed on a New instance divides 0 by 0. VB's /
                ' on Integer operands yields a Double, so the result is NaN, or Infinity for 5/0,
                ' instead of an exception.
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
                ' Ties are counted on their own. On a New instance, won plus lost plus tied is 0,
                ' the same as gamesPlayed, but only because all four start at 0.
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
                ' Each game counter raises only its own name. A bound view of a win total computed
                ' elsewhere is not told when gamesWon changes.
                If (Me.gamesWonField.Equals(value) <> true) Then
                    Me.gamesWonField = value
                    Me.RaisePropertyChanged("gamesWon")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer with no range check; any number is accepted and sent on.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property gender() As Integer
            Get
                Return Me.genderField
            End Get
            Set
                ' Any Integer, including negative ones, passes this test and is stored and sent.
                If (Me.genderField.Equals(value) <> true) Then
                    Me.genderField = value
                    Me.RaisePropertyChanged("gender")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Spelled with an upper-case A, while the zone members use giveaways in lower case. Wire
        ''' names are case-sensitive, so unifying the spelling would stop these elements being
        ''' matched.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giveAways() As Integer
            Get
                ' Wire position: giveAways sorts before giveawaysDefensiveZone because the
                ' upper-case A sorts before the lower-case a.
                Return Me.giveAwaysField
            End Get
            Set
                ' Changing the total does not spread across the zones. Setting giveAways to 6
                ' leaves each zone count as it was.
                If (Me.giveAwaysField.Equals(value) <> true) Then
                    Me.giveAwaysField = value
                    Me.RaisePropertyChanged("giveAways")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The three zone counts are not summed into giveAways here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property giveawaysDefensiveZone() As Integer
            Get
                Return Me.giveawaysDefensiveZoneField
            End Get
            Set
                ' Example: zones set to 1, 2 and 3 leave giveAways at its previous value rather
                ' than 6.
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
                ' The three zone setters share this pattern: compare against the zone's own field,
                ' store, then raise that zone's name.
                If (Me.giveawaysOffensiveZoneField.Equals(value) <> true) Then
                    Me.giveawaysOffensiveZoneField = value
                    Me.RaisePropertyChanged("giveawaysOffensiveZone")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Singular goal, unlike goalsAgainst. Not computed from goalsAgainst or gamesPlayed here;
        ''' it holds only what was set or received.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalAgainstAverage() As Double
            Get
                ' Returns the stored Double as is, which may be 0.0 on an instance that never
                ' received one.
                Return Me.goalAgainstAverageField
            End Get
            Set
                ' Example: 7 goals over 3 games gives 2.3333333333333335 as a Double. Recomputing
                ' it the same way yields identical bits and raises nothing, while a value rounded
                ' to 2.33 differs and raises.
                If (Me.goalAgainstAverageField.Equals(value) <> true) Then
                    Me.goalAgainstAverageField = value
                    Me.RaisePropertyChanged("goalAgainstAverage")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Not linked to shotsAgainst or shotsSavedByGK; each holds its own received value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsAgainst() As Integer
            Get
                Return Me.goalsAgainstField
            End Get
            Set
                ' goalsAgainst comes after goalAgainstAverage on the wire, since "goal" followed
                ' by A sorts before "goals".
                If (Me.goalsAgainstField.Equals(value) <> true) Then
                    Me.goalsAgainstField = value
                    Me.RaisePropertyChanged("goalsAgainst")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Net areas run 1 to 9 with no area 0, while rink zones run 0 to 9. A loop over net areas
        ''' must start at 1 and one over rink zones at 0, giving nine and ten members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedNetArea1() As Integer
            Get
                Return Me.goalsReceivedNetArea1Field
            End Get
            Set
                ' Each net-area member raises only its own name. A handler summing all nine must
                ' read each of them after any one changes.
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
                ' Setting area 3 to 2 leaves goalsAgainst unchanged. The per-area counts do not
                ' add up into it here.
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
                    ' Any count is accepted, including negatives. No area is checked against the
                    ' others.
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
                ' The last of the nine received net areas. Its wire element follows
                ' goalsReceivedNetArea8 and precedes goalsReceivedRinkZone0.
                If (Me.goalsReceivedNetArea9Field.Equals(value) <> true) Then
                    Me.goalsReceivedNetArea9Field = value
                    Me.RaisePropertyChanged("goalsReceivedNetArea9")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Zero-based: ten rink-zone members, 0 through 9.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsReceivedRinkZone0() As Integer
            Get
                Return Me.goalsReceivedRinkZone0Field
            End Get
            Set
                ' Rink zone 0 is a real member with its own field and event. A loop over rink
                ' zones that starts at 1 misses it.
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
                ' Written on the wire even when 0, so the service always sees all ten received
                ' rink-zone elements.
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
                    ' Like every zone setter here, this one raises only when the count it holds
                    ' really changes.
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
                ' Zone 9 ends the received rink zones. In wire order goalsScored follows, because
                ' "goalsR" sorts before "goalsS".
                If (Me.goalsReceivedRinkZone9Field.Equals(value) <> true) Then
                    Me.goalsReceivedRinkZone9Field = value
                    Me.RaisePropertyChanged("goalsReceivedRinkZone9")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored independently of points, of assists and of the breakdowns by shot type, net area
        ''' and rink zone. Changing any of those raises only its own name, so a display of this
        ''' total is not refreshed by them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScored() As Integer
            Get
                Return Me.goalsScoredField
            End Get
            Set
                ' With the default overflow checking, goalsScored += 1 at Integer.MaxValue throws
                ' OverflowException in the addition, before this setter runs, so the stored value
                ' stays unchanged.
                If (Me.goalsScoredField.Equals(value) <> true) Then
                    Me.goalsScoredField = value
                    Me.RaisePropertyChanged("goalsScored")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same 1 to 9 numbering as the received set. Setting an area here does not change
        ''' goalsScored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredNetArea1() As Integer
            Get
                Return Me.goalsScoredNetArea1Field
            End Get
            Set
                ' Setting area 1 to 3 leaves goalsScored where it was. A total drawn from the
                ' areas has to be computed by the caller.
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
                    ' Scored and received net areas are separate members. goalsScoredNetArea3 and
                    ' goalsReceivedNetArea3 can each be set without touching the other.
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
                    ' The same compare, store and raise pattern as the other areas. Assigning the
                    ' count already held raises nothing.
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
                ' The last scored net area. goalsScoredRinkZone0 comes after it on the wire.
                If (Me.goalsScoredNetArea9Field.Equals(value) <> true) Then
                    Me.goalsScoredNetArea9Field = value
                    Me.RaisePropertyChanged("goalsScoredNetArea9")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Scored rink zones use the same 0 to 9 numbering as the received ones.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredRinkZone0() As Integer
            Get
                Return Me.goalsScoredRinkZone0Field
            End Get
            Set
                ' Zone 0 is the first of ten scored rink zones. A loop over them runs from 0 to 9
                ' inclusive.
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
                    ' Not linked to goalsScoredNetArea3. A goal recorded by zone and by area means
                    ' setting both members.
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
                ' The last scored rink zone. In wire order goalsScoredSlap follows, because
                ' "RinkZone" sorts before "Slap".
                If (Me.goalsScoredRinkZone9Field.Equals(value) <> true) Then
                    Me.goalsScoredRinkZone9Field = value
                    Me.RaisePropertyChanged("goalsScoredRinkZone9")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The four shot-type goal counts (slap, snap, tipped, wrist) are not checked to add up to
        ''' goalsScored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredSlap() As Integer
            Get
                Return Me.goalsScoredSlapField
            End Get
            Set
                ' Example: slap 1, snap 2, tipped 0 and wrist 1 are stored as given, whether
                ' goalsScored holds 4, 3 or 10.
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
                ' Each shot-type goal setter raises only its own name. The total and the other
                ' three types stay unchanged.
                If (Me.goalsScoredTippedField.Equals(value) <> true) Then
                    Me.goalsScoredTippedField = value
                    Me.RaisePropertyChanged("goalsScoredTipped")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property goalsScoredWrist() As Integer
            Get
                Return Me.goalsScoredWristField
            End Get
            Set
                ' The last of the four shot-type goal members. height follows it on the wire.
                If (Me.goalsScoredWristField.Equals(value) <> true) Then
                    Me.goalsScoredWristField = value
                    Me.RaisePropertyChanged("goalsScoredWrist")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Height and weight accept any Integer, including negative values; no unit is applied
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property height() As Integer
            Get
                Return Me.heightField
            End Get
            Set
                ' Values such as -5 or 0 are stored as sent. Any unit conversion is left to
                ' callers.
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
                ' Written as xs:int even when 0, like the other hit counters.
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
                ' Penalty hits are counted separately from clean hits. Neither counter feeds
                ' numberOfPenalties.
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
                ' Hits taken are stored independently of the two hits-given counters.
                If (Me.hitsTakenField.Equals(value) <> true) Then
                    Me.hitsTakenField = value
                    Me.RaisePropertyChanged("hitsTaken")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An absent element reads as False, the same as an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isHomeTeam() As Boolean
            Get
                Return Me.isHomeTeamField
            End Get
            Set
                ' Setting True over True raises nothing. Only an actual flip from False to True,
                ' or back, calls RaisePropertyChanged.
                If (Me.isHomeTeamField.Equals(value) <> true) Then
                    Me.isHomeTeamField = value
                    Me.RaisePropertyChanged("isHomeTeam")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The isTeamBest flags are independent, so several or all may be True at once.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTeamBestAssistScorer() As Boolean
            Get
                Return Me.isTeamBestAssistScorerField
            End Get
            Set
                ' Setting one isTeamBest flag to True does not clear the others. A caller that
                ' wants only one set must clear the rest.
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
                ' Written on the wire even when False, so the service always receives each flag.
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
        
        ''' <summary>
        ''' An independent flag with no link to the license fields.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property isTransferCard() As Boolean
            Get
                Return Me.isTransferCardField
            End Get
            Set
                ' Toggling with isTransferCard = Not isTransferCard always raises, because the
                ' value always changes.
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
                ' Stored as given, with no length limit applied here.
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
                ' lastName comes before lastchange on the wire, since "last" followed by N sorts
                ' before c.
                If (Object.ReferenceEquals(Me.lastNameField, value) <> true) Then
                    Me.lastNameField = value
                    Me.RaisePropertyChanged("lastName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A String rather than a Date, stored without parsing. The lower-case c is part of the
        ''' wire name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property lastchange() As String
            Get
                Return Me.lastchangeField
            End Get
            Set
                ' Whatever text format the service uses for this value is kept verbatim. Comparing
                ' two such values as Dates requires parsing them first.
                If (Object.ReferenceEquals(Me.lastchangeField, value) <> true) Then
                    Me.lastchangeField = value
                    Me.RaisePropertyChanged("lastchange")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A count of penalties kept separate from penaltyMinutes; neither is derived from the
        ''' other here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property numberOfPenalties() As Integer
            Get
                Return Me.numberOfPenaltiesField
            End Get
            Set
                ' Example: three penalties of 2 minutes each can be held as numberOfPenalties 3
                ' with penaltyMinutes 6, but each must be set separately.
                If (Me.numberOfPenaltiesField.Equals(value) <> true) Then
                    Me.numberOfPenaltiesField = value
                    Me.RaisePropertyChanged("numberOfPenalties")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Used as spelled; the wire name must stay exactly this.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property organiceLightPlayerID() As Integer
            Get
                Return Me.organiceLightPlayerIDField
            End Get
            Set
                ' A plain Integer like playerid. A missing element leaves 0 here too.
                If (Me.organiceLightPlayerIDField.Equals(value) <> true) Then
                    Me.organiceLightPlayerIDField = value
                    Me.RaisePropertyChanged("organiceLightPlayerID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property penaltyMinutes() As Integer
            Get
                Return Me.penaltyMinutesField
            End Get
            Set
                ' Independent of the four PIM scope members. Setting penaltyMinutes to 10 leaves
                ' PIMThisSeason and the others unchanged.
                If (Me.penaltyMinutesField.Equals(value) <> true) Then
                    Me.penaltyMinutesField = value
                    Me.RaisePropertyChanged("penaltyMinutes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a String, so formatting and leading zeros survive.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property phoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                ' A number typed with spaces or a leading plus keeps them. Two spellings of the
                ' same number are different values here.
                If (Object.ReferenceEquals(Me.phoneNumberField, value) <> true) Then
                    Me.phoneNumberField = value
                    Me.RaisePropertyChanged("phoneNumber")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Integers rather than Booleans, and the two GK counters are set independently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playedAsGK() As Integer
            Get
                Return Me.playedAsGKField
            End Get
            Set
                ' Written on the wire as xs:int even when 0.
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
                ' The two counters are not compared. playedAsPrimaryGK may be larger than
                ' playedAsGK and is stored as sent.
                If (Me.playedAsPrimaryGKField.Equals(value) <> true) Then
                    Me.playedAsPrimaryGKField = value
                    Me.RaisePropertyChanged("playedAsPrimaryGK")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of playerJerseyNr; the two may hold the same number.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerAlternativeJerseyNr() As Integer
            Get
                Return Me.playerAlternativeJerseyNrField
            End Get
            Set
                ' Equal numbers in both jersey members are accepted, and each setter raises only
                ' its own name.
                If (Me.playerAlternativeJerseyNrField.Equals(value) <> true) Then
                    Me.playerAlternativeJerseyNrField = value
                    Me.RaisePropertyChanged("playerAlternativeJerseyNr")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' 0 means both an absent element and an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerJerseyNr() As Integer
            Get
                Return Me.playerJerseyNrField
            End Get
            Set
                ' Any Integer is accepted, including 0 and negatives. Nothing checks that the
                ' number is unique within a team.
                If (Me.playerJerseyNrField.Equals(value) <> true) Then
                    Me.playerJerseyNrField = value
                    Me.RaisePropertyChanged("playerJerseyNr")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The two Olympic nation strings are independent and may be equal or Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerNationOlympic1() As String
            Get
                Return Me.playerNationOlympic1Field
            End Get
            Set
                ' Each Olympic nation string can be set to Nothing on its own. Clearing one does
                ' not clear the other.
                If (Object.ReferenceEquals(Me.playerNationOlympic1Field, value) <> true) Then
                    Me.playerNationOlympic1Field = value
                    Me.RaisePropertyChanged("playerNationOlympic1")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerNationOlympic2() As String
            Get
                Return Me.playerNationOlympic2Field
            End Get
            Set
                ' On the wire playerNationOlympic2 precedes playerdata, because the upper-case N
                ' sorts before the lower-case d.
                If (Object.ReferenceEquals(Me.playerNationOlympic2Field, value) <> true) Then
                    Me.playerNationOlympic2Field = value
                    Me.RaisePropertyChanged("playerNationOlympic2")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Declared as Object, so the value must be either a primitive the serializer maps itself
        ''' or one of the contract types listed as known on this class, arrays included. Any other
        ''' type fails when the message is written or read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerdata() As Object
            Get
                ' Returns the stored instance itself. Changing members of that object through this
                ' reference raises no event here.
                Return Me.playerdataField
            End Get
            Set
                ' Compared by reference. Each assignment of a value type boxes it afresh, so
                ' playerdata = 5 followed by playerdata = 5 raises the event twice. Assigning the
                ' same object instance again raises nothing.
                If (Object.ReferenceEquals(Me.playerdataField, value) <> true) Then
                    ' The writer tags the value with its runtime type so the reader can rebuild
                    ' it. A value of a type outside the known list leaves the message unwritable
                    ' or unreadable.
                    Me.playerdataField = value
                    ' The event carries only the name, so a handler that needs the old value must
                    ' have kept it before the change.
                    Me.RaisePropertyChanged("playerdata")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer identifier; a missing element gives 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playerid() As Integer
            Get
                Return Me.playeridField
            End Get
            Set
                ' A missing or 0 playerid reads the same, so callers that treat 0 as no player
                ' rely on the service never sending 0 for a real one.
                If (Me.playeridField.Equals(value) <> true) Then
                    Me.playeridField = value
                    Me.RaisePropertyChanged("playerid")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Integer with no range check; the unit is whatever the service sends.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property playingTime() As Integer
            Get
                Return Me.playingTimeField
            End Get
            Set
                ' Stored as sent. Any conversion between units such as seconds and minutes happens
                ' outside this class.
                If (Me.playingTimeField.Equals(value) <> true) Then
                    Me.playingTimeField = value
                    Me.RaisePropertyChanged("playingTime")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Signed, so negative values such as -3 are stored and round-trip unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property plusMinus() As Integer
            Get
                Return Me.plusMinusField
            End Get
            Set
                ' Example: plusMinus at -3 set to -3 raises nothing; set to -2 it raises once.
                If (Me.plusMinusField.Equals(value) <> true) Then
                    Me.plusMinusField = value
                    Me.RaisePropertyChanged("plusMinus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Not computed from goalsScored and assists here. On a New instance, setting goalsScored
        ''' to 3 and assists to 2 still leaves points at 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property points() As Integer
            Get
                Return Me.pointsField
            End Get
            Set
                ' To keep points equal to goals plus assists, a caller sets all three, and each
                ' setter raises its own name.
                If (Me.pointsField.Equals(value) <> true) Then
                    Me.pointsField = value
                    Me.RaisePropertyChanged("points")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Text form only; nothing here maps it to a number or checks it against a list.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property positionAsString() As String
            Get
                Return Me.positionAsStringField
            End Get
            Set
                ' Stored with its case and spacing intact, so "D" and "d" are different positions
                ' as far as this class is concerned.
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
                ' Compares ticks only, like the other Date setters, so a change of Kind alone is
                ' not stored.
                If (Me.registerDateField.Equals(value) <> true) Then
                    Me.registerDateField = value
                    Me.RaisePropertyChanged("registerDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property secondaryGameLicenseID() As String
            Get
                Return Me.secondaryGameLicenseIDField
            End Get
            Set
                ' Can hold the same text as gameLicenseID, or Nothing while the primary holds
                ' text.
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
                ' Written as xs:int even when 0.
                If (Me.shiftsField.Equals(value) <> true) Then
                    Me.shiftsField = value
                    Me.RaisePropertyChanged("shifts")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Free text with no check on its content.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shootsOrCatches() As String
            Get
                Return Me.shootsOrCatchesField
            End Get
            Set
                ' Any text, empty string or Nothing is kept. Its meaning is left to callers.
                If (Object.ReferenceEquals(Me.shootsOrCatchesField, value) <> true) Then
                    Me.shootsOrCatchesField = value
                    Me.RaisePropertyChanged("shootsOrCatches")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of goalsAgainst and shotsSavedByGK.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsAgainst() As Integer
            Get
                Return Me.shotsAgainstField
            End Get
            Set
                ' Example: shotsAgainst 30 with goalsAgainst 2 is stored as given. A save count of
                ' 28 appears only if shotsSavedByGK is set to it.
                If (Me.shotsAgainstField.Equals(value) <> true) Then
                    Me.shotsAgainstField = value
                    Me.RaisePropertyChanged("shotsAgainst")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Differs from shotsBlockedByDefender by one word; the two are separate counters and must
        ''' not be swapped.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsBlockedAsDefender() As Integer
            Get
                Return Me.shotsBlockedAsDefenderField
            End Get
            Set
                ' In wire order shotsBlockedAsDefender precedes shotsBlockedByDefender, since A
                ' sorts before B.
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
                ' Changing this counter leaves shotsTotalIncludingMissedOrBlocked as it was. The
                ' total is not recomputed here.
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
                ' Missed shots are counted on their own. No other member changes when this one
                ' does.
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
                ' Not checked against goalsScored or sogOnGameReport. Each keeps the value it was
                ' given.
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
                ' Saves are not derived from shotsAgainst minus goalsAgainst. The setter stores
                ' exactly what it receives.
                If (Me.shotsSavedByGKField.Equals(value) <> true) Then
                    Me.shotsSavedByGKField = value
                    Me.RaisePropertyChanged("shotsSavedByGK")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Shot counts by type are separate from the goal counts by type and are not checked
        ''' against them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsSlap() As Integer
            Get
                Return Me.shotsSlapField
            End Get
            Set
                ' Example: shotsSlap 2 with goalsScoredSlap 3 is stored as given.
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
                ' Each shot-type setter raises only its own name and leaves the total counters
                ' unchanged.
                If (Me.shotsTippedField.Equals(value) <> true) Then
                    Me.shotsTippedField = value
                    Me.RaisePropertyChanged("shotsTipped")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as sent, not summed here from shotsOnGoal, shotsMissed and
        ''' shotsBlockedByDefender.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property shotsTotalIncludingMissedOrBlocked() As Integer
            Get
                Return Me.shotsTotalIncludingMissedOrBlockedField
            End Get
            Set
                ' Example: shotsOnGoal 5, shotsMissed 2 and shotsBlockedByDefender 1 leave this
                ' total at whatever it held. A value of 8 appears only if set directly.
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
                ' The last shot-type count. sogOnGameReport follows it on the wire, since h sorts
                ' before o.
                If (Me.shotsWristField.Equals(value) <> true) Then
                    Me.shotsWristField = value
                    Me.RaisePropertyChanged("shotsWrist")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Separate from shotsOnGoal, so both are stored and may differ.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property sogOnGameReport() As Integer
            Get
                Return Me.sogOnGameReportField
            End Get
            Set
                ' shotsOnGoal 12 and sogOnGameReport 11 can stand side by side. Neither setter
                ' reads the other.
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
                ' Stored as given, with no check on its content or length.
                If (Object.ReferenceEquals(Me.specialPermissionField, value) <> true) Then
                    Me.specialPermissionField = value
                    Me.RaisePropertyChanged("specialPermission")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each Duration and Since pair is set independently. Cold streaks carry no count member,
        ''' while hot streaks add one (PIM, Goals or Points).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdBadBoyDuration() As Integer
            Get
                Return Me.streakColdBadBoyDurationField
            End Get
            Set
                ' The duration and since members of each streak are set separately, so updating
                ' one streak usually takes two or three assignments.
                If (Me.streakColdBadBoyDurationField.Equals(value) <> true) Then
                    Me.streakColdBadBoyDurationField = value
                    Me.RaisePropertyChanged("streakColdBadBoyDuration")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' An absent element leaves Date.MinValue, which cannot be told apart from that value being
        ''' sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property streakColdBadBoySince() As Date
            Get
                Return Me.streakColdBadBoySinceField
            End Get
            Set
                ' Written as xs:dateTime even when it still holds Date.MinValue.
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
                ' Each cold-streak since date starts at Date.MinValue until set or received.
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
                ' The last cold-streak member. streakHotBadBoyDuration follows it on the wire,
                ' since C sorts before H.
                If (Me.streakColdPointsSinceField.Equals(value) <> true) Then
                    Me.streakColdPointsSinceField = value
                    Me.RaisePropertyChanged("streakColdPointsSince")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The hot-streak count, duration and start date can each change without the others, and
        ''' each raises only its own name.
        ''' </summary>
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
                ' The count of the hot bad-boy streak is separate from penaltyMinutes and from the
                ' PIM scope members.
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
                ' Wire order within each hot streak is Duration, then the count, then Since. The
                ' count's name begins with G or P, which sorts between D and S.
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
                ' Example: a hot streak of 4 goals is stored here as 4. goalsScored and the season
                ' scopes are not adjusted.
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
                ' The hot and cold points streaks are stored side by side. Setting one does not
                ' end or reset the other.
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
                ' The last streak member. takeAways follows it on the wire.
                If (Me.streakHotPointsSinceField.Equals(value) <> true) Then
                    Me.streakHotPointsSinceField = value
                    Me.RaisePropertyChanged("streakHotPointsSince")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same casing split as giveAways: upper-case A here, lower-case a in the zone members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property takeAways() As Integer
            Get
                Return Me.takeAwaysField
            End Get
            Set
                ' Changing the total does not spread across the zones. The three takeaway zone
                ' counts keep their values.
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
                ' Example: zones set to 2, 0 and 1 leave takeAways at its previous value rather
                ' than 3.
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
        
        ''' <summary>
        ''' Three independent counters; nothing keeps their order or total consistent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property votingFirstStar() As Integer
            Get
                Return Me.votingFirstStarField
            End Get
            Set
                ' Each star counter raises only its own name, and none limits the others.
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
                ' Any Integer is accepted, including values larger than votingFirstStar.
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
                ' Written as xs:int even when 0, like the other two star counters.
                If (Me.votingThirdStarField.Equals(value) <> true) Then
                    Me.votingThirdStarField = value
                    Me.RaisePropertyChanged("votingThirdStar")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property weight() As Integer
            Get
                Return Me.weightField
            End Get
            Set
                ' Any Integer is stored, including 0 and negatives. Units are whatever the caller
                ' or the service uses.
                If (Me.weightField.Equals(value) <> true) Then
                    Me.weightField = value
                    Me.RaisePropertyChanged("weight")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised at most once per setter call, and only when the value actually changes. Getters
        ''' never raise it, and neither does the ExtensionData setter. Assigning the value a
        ''' property already holds raises nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Callers pass the exact property name, case included. A binding listening for "lastName"
        ''' ignores an event raised as "LastName". A renamed property therefore needs its string
        ''' renamed too, or bound controls stop refreshing without any error.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the event's backing delegate into a local before testing it matters if
            ' another thread removes a handler between the test and the call. The call then still
            ' goes to the list that was tested, not to Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the change is stored silently. An
            ' object being filled from a message has no handlers attached yet, so deserialization
            ' raises nothing that anyone sees.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the thread that called the setter, after the field
                ' already holds the new value. If a handler throws, the exception leaves the
                ' setter but the new value stays stored.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
