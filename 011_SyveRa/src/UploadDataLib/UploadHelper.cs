/*
 * Turns objects into bytes with BinaryFormatter and uploads them to a URL built from a base
 * address and query parameters, using WebClient's asynchronous upload. Deserialization installs
 * ExpectedTypesBinder, which resolves each type named in the stream. The binder accepts only the
 * requested type, other types from that type's assembly, and a few plain framework data types.
 * GameReport is a serializable payload type for this path.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters.Binary;
using System.Web;

namespace UploadDataLib
{
    /// <summary>
    /// BinaryFormatter requires this attribute on every serialized class, and all of its property
    /// types are serializable as well.
    /// </summary>
    [Serializable]
    public class GameReport
    {
        public int GameId { get; set; }

        public string HomeTeam { get; set; }

        public string AwayTeam { get; set; }

        public Guid GameGuid { get; set; }

        public DateTime ScheduledDate { get; set; }

        public List<string> Actions { get; set; }
    }

    public static class SerializationExtensions
    {
        public static byte[] Serialize<T>(this T dataObject)
        {
            using (var ms = new MemoryStream())
            {
                var bf = new BinaryFormatter();
                bf.Serialize(ms, dataObject);
                // MemoryStream.ToArray still returns the data after Close.
                ms.Close();
                return ms.ToArray();
            }
        }

        public static T Deserialize<T>(this byte[] data)
        {
            using (var ms = new MemoryStream(data))
            {
                // The binder must be set before Deserialize so that every type name in the stream
                // passes through BindToType.
                var bf = new BinaryFormatter { Binder = new ExpectedTypesBinder(typeof(T)) };
                return (T)bf.Deserialize(ms);
            }
        }
    }

    /// <summary>
    /// Lets the formatter create only the expected type, the other types of its assembly and plain
    /// framework data (primitives, strings, Guid, DateTime, lists); any other type is refused.
    /// </summary>
    internal class ExpectedTypesBinder : SerializationBinder
    {
        private readonly Type expected;

        public ExpectedTypesBinder(Type expected)
        {
            this.expected = expected;
        }

        public override Type BindToType(string assemblyName, string typeName)
        {
            // With throwOnError set to true, an unresolvable type name throws here before any
            // check runs.
            Type type = Type.GetType(typeName + ", " + assemblyName, true);
            bool data = type.IsPrimitive || type == typeof(string) || type == typeof(Guid) || type == typeof(DateTime)
                || (type.IsGenericType && type.GetGenericTypeDefinition() == typeof(List<>));
            // The same-assembly rule excludes the core library; otherwise Deserialize<string>
            // would admit every core type. Deserialize<GameReport> admits GameReport and other
            // UploadDataLib types.
            if (type == expected || data || (type.Assembly == expected.Assembly && type.Assembly != typeof(object).Assembly))
                return type;
            throw new SerializationException("Unexpected type " + type.FullName);
        }
    }

    public class UploadHelper
    {
        public void UploadDataObject(object data, string baseUrl, Dictionary<String, String> parameters,
            UploadProgressChangedEventHandler progressHandler = null,
            UploadDataCompletedEventHandler completedHandler = null
            )
        {
            // T is inferred as object here, while BinaryFormatter writes the runtime type of data.
            byte[] dataBytes = data.Serialize();

            UploadData(dataBytes, baseUrl, parameters, progressHandler, completedHandler);
        }

        public void UploadData(byte[] dataBytes, string baseUrl, Dictionary<String, String> parameters,
          UploadProgressChangedEventHandler progressHandler = null,
          UploadDataCompletedEventHandler completedHandler = null
          )
        {
            // Builds the query string, so {"gameId":"7","team":"a b"} becomes "gameId=7&team=a+b";
            // a null dictionary throws.
            string queryString = string.Join("&", parameters.Select(k => 
                string.Format("{0}={1}", HttpUtility.UrlEncode(k.Key), HttpUtility.UrlEncode(k.Value))));

            UriBuilder uriBuilder = new UriBuilder(baseUrl);

            // Replaces any query already present in baseUrl.
            uriBuilder.Query = queryString;

            Uri targetUri = uriBuilder.Uri;

            WebClient wc = new WebClient();
            if (progressHandler!=null)
                wc.UploadProgressChanged +=   progressHandler;
            if (completedHandler != null)
                wc.UploadDataCompleted += completedHandler;
            // Starts a POST and returns at once; completion and any error arrive only through
            // completedHandler's event arguments.
            wc.UploadDataAsync(targetUri, dataBytes);
        }
    }
}
