/*
 * GameReportAddOn keeps extra per-game data: faceoff and shot data as both byte arrays and JSON
 * strings, action data only as bytes, plus the uploaded file; nothing here keeps the two forms in
 * step.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameReportAddOn
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public byte[] FaceoffData { get; set; }
        public byte[] ShotData { get; set; }
        public byte[] ActionData { get; set; }
        public byte[] UploadedFile { get; set; }
        public string FaceoffDataJson { get; set; }
        public string ShotDataJson { get; set; }
    
        public virtual Game Game { get; set; }
    }
}
