/*
 * Fluent helpers for building and fetching web requests. AddQueryParam appends a URL-encoded
 * name=value pair to a UriBuilder's query. The download methods issue a GET for the built URI and
 * decode the body, either as JSON or with the binary deserializer from UploadDataLib.
 */
using System;
using Newtonsoft.Json;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Threading.Tasks;
using UploadDataLib;

namespace SyveRa
{
  public static class UriBuilderExtensions
  {
    public static UriBuilder AddQueryParam(this UriBuilder builder, string paramName, string paramValue) 
    {
      string paramString = string.Format("{0}={1}", System.Web.HttpUtility.UrlEncode(paramName), System.Web.HttpUtility.UrlEncode(paramValue));

      if (string.IsNullOrEmpty(builder.Query))
        builder.Query = paramString;
      else
      {
        string concatString = builder.Query;

        // The Query getter returns a leading "?" and the setter adds one itself, so it is stripped
        // to avoid doubling: "?a=1" plus b=2 becomes "a=1&b=2".
        if (concatString.StartsWith("?"))
          concatString = concatString.Substring(1);
        
        builder.Query = concatString + "&" + paramString;
      }

      return builder;
    }

    public static UriBuilder AddQueryParam(this UriBuilder builder, string paramName, bool paramValue)
    {
      return AddQueryParam(builder, paramName, paramValue ? "True" : "False");
    }

    public static async Task<T> DownloadAsJson<T>(this UriBuilder builder)
    {
      try
      {
        // A new client is created and disposed for every call.
        using (var client = new HttpClient())
        {
          string jsonString = await client.GetStringAsync(builder.Uri.ToString());

          return JsonConvert.DeserializeObject<T>(jsonString);
        }
      }
      catch(Exception)
      {
        // Any failure, whether network, HTTP status or malformed JSON, falls back to deserializing
        // an empty string instead of throwing.
        return JsonConvert.DeserializeObject<T>("");
      }
    }

    public static async Task<T> DownloadAsBinarySerialized<T>(this UriBuilder builder)
    {
      HttpClient client = new HttpClient();
      // Unlike DownloadAsJson, exceptions from the request or deserialization propagate to the
      // caller.
      var bytes = await client.GetByteArrayAsync(builder.Uri.ToString());
      
      return bytes.Deserialize<T>();
    }
  }
}
