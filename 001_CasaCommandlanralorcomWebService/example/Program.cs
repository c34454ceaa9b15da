using System;
using System.IO;
using System.Linq;
using System.Runtime.Serialization;
using System.Xml;
using CasaCommand.lanralor.com.WebService._2009._07;

/// <summary>
/// Example of the 2009/07 wire records: writes a ZoneInfo (with a zone group member and a
/// wake-up item) and a NowPlayingQueue (with several media items) in the service's wire form,
/// prints the XML, reads it back and prints the values it read.
/// </summary>
static class Program {
    static void Main() {
        var zone = new ZoneInfo {
            ZoneID = 1000, Name = "Downstairs", Power = true, Volume = 18, SourceID = 1, WakeupScheduled = true,
            ZoneGroupInfo = new[] { new ZoneGroupItem { ZoneID = 2, Master = true, VolumeAdjustment = -2 } },
            WakeupEventSchedule = new[] { new WakeupScheduleItem { Name = "Weekdays", Enabled = true, DaysOfTheWeek = 31, Volume = 12,
                StartTime = new TimeSetting { Hour = 6, Minute = 30 }, EndTime = new TimeSetting { Hour = 7, Minute = 15 } } },
        };
        var queue = new NowPlayingQueue {
            QueueCount = 3, QueueSongIndex = 1, StartIndex = 0,
            MediaItems = new[] { "Morning Ferry", "Salt and Rope", "Lantern Row" }.Select((name, i) => new MediaItem {
                MediaID = "song-" + (i + 1), Name = name, Type = 0,
                Attributes = new[] { new KeyValueElem { Key = "Artist", Value = "The Harbour Lights" } } }).ToArray(),
        };

        zone = RoundTrip(zone);
        Console.WriteLine("Zone {0} \"{1}\": power {2}, volume {3}, source {4}", zone.ZoneID, zone.Name, zone.Power, zone.Volume, zone.SourceID);
        foreach (var member in zone.ZoneGroupInfo)
            Console.WriteLine("  member zone {0}, master {1}, volume adjustment {2}", member.ZoneID, member.Master, member.VolumeAdjustment);
        foreach (var item in zone.WakeupEventSchedule)
            Console.WriteLine("  wake-up \"{0}\" days {1} at {2:00}:{3:00} until {4:00}:{5:00}, volume {6}", item.Name, item.DaysOfTheWeek,
                item.StartTime.Hour, item.StartTime.Minute, item.EndTime.Hour, item.EndTime.Minute, item.Volume);

        queue = RoundTrip(queue);
        Console.WriteLine("Queue of {0}, playing index {1}:", queue.QueueCount, queue.QueueSongIndex);
        foreach (var item in queue.MediaItems)
            Console.WriteLine("  {0} \"{1}\" by {2}", item.MediaID, item.Name, item.Attributes.Single(a => a.Key == "Artist").Value);
    }

    /// <summary>Writes the record in its wire form, prints the XML and reads it back.</summary>
    static T RoundTrip<T>(T record) {
        var serializer = new DataContractSerializer(typeof(T));
        var text = new StringWriter();
        using (var writer = XmlWriter.Create(text, new XmlWriterSettings { Indent = true }))
            serializer.WriteObject(writer, record);
        Console.WriteLine(text);
        using (var reader = XmlReader.Create(new StringReader(text.ToString())))
            return (T)serializer.ReadObject(reader);
    }
}
