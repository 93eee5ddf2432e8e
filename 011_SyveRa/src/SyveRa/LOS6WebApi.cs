/*
 * Client for a web service where each call builds a URL from the configured service address plus a
 * method name. It appends query parameters and downloads the JSON response into a typed result
 * through UriBuilderExtensions. Most methods return whatever DownloadAsJson yields, which does not
 * throw on network or parse failures. A few add their own catch, returning null or an empty
 * object. DownloadGameAddOnActions also converts the server's action records into EvsaRen action
 * objects, keeping only faceoffs and shots that are not marked deleted.
 */
using System;
using System.Collections.Generic;
using e_grep;
using UploadDataLib;
using System.Threading.Tasks;

namespace SyveRa
{
  public class LOS6WebApi
  {
    Session session;

    /// <summary>
    /// The URL is read from Session.Current's settings, and a trailing slash is added so
    /// GetUriBuilder can append method names directly.
    /// </summary>
    public static string BaseUrlForSession(Session session) 
      => Session.Current.Settings.LOS_WEBSERVICE_URL + "/";

    public LOS6WebApi(Session session)
    {
      this.session = session;      
    }

    public async Task<EvsaRen.GameReportForEgrep> GetEmptyGameReport(int gameId, bool homeIsRegular, bool awayIsRegular, bool downloadFromApp) 
    {
      // Only the server method differs; the query parameters are the same for both variants.
      string API_METHOD_NAME = downloadFromApp ? "GetEmptyGameReportWithDpLineupForEgrep" : "GetEmptyGameReportForEgrep";

      // The booleans are sent as "True" or "False" by the bool overload of AddQueryParam.
      return await GetUriBuilder(API_METHOD_NAME)
        .AddQueryParam("theCurrentGameId", gameId.ToString())
        .AddQueryParam("homeIsRegular", homeIsRegular)
        .AddQueryParam("awayIsRegular", awayIsRegular)
        .DownloadAsJson<EvsaRen.GameReportForEgrep>();
    }

    public async Task<EgrepAdditionalData> GetEgrepAdditionalData(int gameId)
    {
      return await GetUriBuilder("GetAdditionalDataForEgrep")
        .AddQueryParam("theCurrentGameId", gameId.ToString())
        .DownloadAsJson<EgrepAdditionalData>();
    }

    public async Task<GameLineupStatusInfo> GetGameRosterAndLiveStatusData(int gameId)
    {
      return await GetUriBuilder("GetGameRosterAndLiveStatus")
        .AddQueryParam("gameId", gameId.ToString())
        .DownloadAsJson<GameLineupStatusInfo>();
    }

    public async Task<LineupData> GetPresavedGameReportForEgrep(int gameId)
    {
      return await GetUriBuilder("GetPresavedGameReportForEgrep")
        .AddQueryParam("theCurrentGameId", gameId.ToString())
        .DownloadAsJson<LineupData>();
    }

    public async Task<string> SendHighlightToServer(int gameId, string type, string origin)
    {
      return await GetUriBuilder("ReceiveHighlightFromClient")
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("type", type)
        .AddQueryParam("origin", origin)
        .DownloadAsJson<string>();
    }

    public async Task<string> SendGameHighlightToServer(int gameId, string type, string origin, string jsondata)
    {
      return await GetUriBuilder("ReceiveGameHighlightFromClient")
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("type", type)
        .AddQueryParam("origin", origin)
        .AddQueryParam("jsondata", jsondata)
        .AddQueryParam("clientUtc", DateTime.UtcNow.ToString("yyyy-MM-dd HH:mm:ss"))
        .DownloadAsJson<string>();
    }

    public async Task<List<RosterPlayer>> GetEligiblePlayers(int gameId, int teamId)
    {
      string API_METHOD_NAME = "EligiblePlayers";

      return await GetUriBuilder(API_METHOD_NAME)
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("teamId", teamId.ToString())
        .DownloadAsJson<List<RosterPlayer>>();
    }

    public async Task<List<RosterPlayer>> GetExtendedEligiblePlayers(int gameId, int teamId)
    {
      string API_METHOD_NAME = "ExtendedEligiblePlayers";

      return await GetUriBuilder(API_METHOD_NAME)
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("teamId", teamId.ToString())
        .DownloadAsJson<List<RosterPlayer>>();
    }

    public async Task<List<TeamOfficial>> GetEligibleTeamOfficials(int gameId, int teamId)
    {
      string API_METHOD_NAME = "EligibleTeamOfficials";

      return await GetUriBuilder(API_METHOD_NAME)
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("teamId", teamId.ToString())
        .DownloadAsJson<List<TeamOfficial>>();
    }

    public async Task<List<TeamOfficial>> GetExtendedEligibleTeamOfficials(int gameId, int teamId)
    {
      string API_METHOD_NAME = "ExtendedEligibleTeamOfficials";

      return await GetUriBuilder(API_METHOD_NAME)
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("teamId", teamId.ToString())
        .DownloadAsJson<List<TeamOfficial>>();
    }

    public async Task<List<RosterPlayer>> GetSpecialPlayingPermissionPlayers(int gameId, int teamId)
    {
      string API_METHOD_NAME = "SpecialPlayingPermissionPlayers";

      return await GetUriBuilder(API_METHOD_NAME)
        .AddQueryParam("gameId", gameId.ToString())
        .AddQueryParam("teamId", teamId.ToString())
        .DownloadAsJson<List<RosterPlayer>>();
    }

    public async Task<string> GetGameAccessCode(int gameId)
    {
      try {
        // If DownloadAsJson returns null, reading GameAccessCode throws, and the catch turns that
        // into a null result too.
        var data = await GetUriBuilder("GetGameAccessCode")
          .AddQueryParam("gameId", gameId.ToString())
          .DownloadAsJson<GameAccessCodeData>();
       
        return data.GameAccessCode;
      }
      catch (Exception)
      {
        return null;
      }
    }

    public async Task<List<EvsaRen.GameAction>> DownloadGameAddOnActions(int gameId)
    {
      // Game id 0 returns null without making a request.
      if (gameId == 0)
        return null;

      try
      {
        var data = await GetUriBuilder("DoGameReportAddOnDownload")
          .AddQueryParam("gameId", gameId.ToString())
          .DownloadAsJson<GameReportAddOnDataPackage>();

        var returnListe = new List<EvsaRen.GameAction>();

        // A null package or null actions list throws here, and the method returns null.
        foreach (var entry in data.actions)
        {
          if (entry.IsDeleted) { 
            continue;
          }

          var actionType = entry.ActionType;
          // Action types other than FACEOFF and SHOT are skipped, and matching is case-sensitive.
          switch (actionType) {
            case "FACEOFF":
              {
                // The integer team value is cast to TeamSide without a range check.
                returnListe.Add(new EvsaRen.FaceoffAction() {
                  Team = (EvsaRen.TeamSide)entry.Team,
                  GametimeMMSS = entry.GametimeMMSS,
                  PlayerNr = entry.PlayerNr,
                  OpponentPlayerNr = entry.OpponentPlayerNr,
                  Period = entry.Period
                });
                break;
              }
            case "SHOT":
              {
                // Miss is the default, so an unrecognized subtype such as "POST" is stored as a
                // miss; "GOAL" and "GOAL!" both map to Goal.
                EvsaRen.ShotType shotType = EvsaRen.ShotType.Miss;
                switch (entry.ActionSubType) { 
                  case "GOAL":
                  case "GOAL!":
                    shotType = EvsaRen.ShotType.Goal;
                    break;
                  case "SAVE":
                    shotType = EvsaRen.ShotType.Save;
                    break;
                  case "MISS":
                    shotType = EvsaRen.ShotType.Miss;
                    break;
                  case "BLOCKED":
                    shotType = EvsaRen.ShotType.Blocked;
                    break;
                  case "FANNED":
                    shotType = EvsaRen.ShotType.FannedMiss;
                    break;
                }

                returnListe.Add(new EvsaRen.ShotAction()
                {
                  Team = (EvsaRen.TeamSide)entry.Team,
                  GametimeMMSS = entry.GametimeMMSS,
                  PlayerNr = entry.PlayerNr,
                  OpponentPlayerNr = entry.OpponentPlayerNr,
                  Period = entry.Period,
                  ShotType = shotType
                });

                break;
              }
          }
          
        }

        return returnListe;
      }
      catch (Exception)
      {
        return null;
      }

    }

    public async Task<List<e_grep.PersonBirthdateInfo>> GetPlayerbirthdates(List<int> playerIds)
    {
      try
      {
        // Ids are comma-joined, so [3, 17] is sent as "3%2c17" after URL encoding; a null list
        // throws in string.Join and yields null.
        return await GetUriBuilder("GetBirthdatesFromPlayerIds")
          .AddQueryParam("playerIds", string.Join(",", playerIds))
          .DownloadAsJson<List<e_grep.PersonBirthdateInfo>>();
      }
      catch (Exception)
      {
        return null;
      }
    }

    public async Task<AdditionalPrintData> GetAdditionalPrintData(int gameId)
    {
      try
      {
        return await GetUriBuilder("GetAdditionalDataForPrint")
          .AddQueryParam("theCurrentGameId", gameId.ToString())
          .DownloadAsJson<e_grep.AdditionalPrintData>();
      }
      catch (Exception)
      {
        // Callers get an empty object instead of null, but only when an exception escapes; a
        // swallowed download failure inside DownloadAsJson can still return null.
        return new e_grep.AdditionalPrintData();
      }
    }

    private UriBuilder GetUriBuilder(string apiMethodName)
    {
      // Because the base URL ends in "/", a base path "/api/" becomes "/api/GetGameAccessCode".
      UriBuilder builder = new UriBuilder(BaseUrlForSession(session));
      builder.Path += apiMethodName;
      return builder;
    }
  }

  public class LineupData
  {
    public int GameId { get; set; }
    public DateTime? SavedVersionHomeTimestamp { get; set; }
    public DateTime? SavedVersionAwayTimestamp { get; set; }
    public string HomeTeamLongname { get; set; }
    public string HomeTeamShortname { get; set; }
    public string AwayTeamLongname { get; set; }
    public string AwayTeamShortname { get; set; }
  }

  public class SettingsData{
    public String name { get;set; }
    public DateTime timestamp { get; set; }
    public String content { get; set; }
  }

  public class GameAccessCodeData
  {
    public string GameAccessCode { get; set; }
  }

  /// <summary>
  /// The JSON payload from DoGameReportAddOnDownload, holding all actions including deleted ones.
  /// </summary>
  public class GameReportAddOnDataPackage
  {
    public List<AddOnAction> actions { get; set; }
  }

  /// <summary>
  /// One action record from the server; the player numbers are nullable for actions without a
  /// player.
  /// </summary>
  public class AddOnAction
  {
    public string ActionType { get; set; }
    public string ActionSubType { get; set; }
    public int Period { get; set; }
    public string GametimeMMSS { get; set; }
    public int Team { get; set; }
    public int? PlayerNr { get; set; }
    public int? OpponentPlayerNr { get; set; }
    public bool IsDeleted { get; set; }
  }
}
