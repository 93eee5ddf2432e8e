/*
 * Holds a data string with four further signature strings. All five fields are serialized as data
 * members.
 */
using System;
using System.Runtime.Serialization;

namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsSignatureBlock
    {
        [DataMemberAttribute]
        public string data;
        [DataMemberAttribute]
        public string signatureRef1;
        [DataMemberAttribute]
        public string signatureRef2;
        [DataMemberAttribute]
        public string signatureGoffA;
        [DataMemberAttribute]
        public string signatureGoffB;
        
    }
}
