/*
 * The tests fill the service's 2009/07 records with distinct values by reflection, write them with
 * DataContractSerializer, read the XML back as this library's records, and compare them member by
 * member. A second test checks that an element added to the XML survives a read and a write. Fill,
 * Write, Read and AssertSameMembers are helpers shared by both tests.
 */
using System;
using System.IO;
using System.Linq;
using System.Runtime.Serialization;
using System.Xml;
using Xunit;
using Records = CasaCommand.lanralor.com.WebService._2009._07;
using Service = WebServiceSample.lanralor.com.WebService._2009._07;

/// <summary>
/// The 2009/07 records as the service writes them (by the 2009/07 classes of WebServiceSample)
/// read into this library's records.
/// </summary>
public class WireRecordTests {
    [Fact]
    public void ZoneInfoAndNowPlayingQueueArriveWithEveryMember() {
        var zone = Filled<Service.ZoneInfo>();
        AssertSameMembers(zone, Read<Records.ZoneInfo>(Write(zone)));
        var queue = Filled<Service.NowPlayingQueue>();
        AssertSameMembers(queue, Read<Records.NowPlayingQueue>(Write(queue)));
    }

    [Fact]
    public void UnknownMembersAreKeptAndWrittenBack() {
        // The written XML ends with the record's closing tag, so the ZoneName element becomes its
        // last child.
        var xml = Write(Filled<Service.ZoneGroupItem>()).Replace("</ZoneGroupItem>", "<ZoneName>Porch</ZoneName></ZoneGroupItem>");
        var member = Read<Records.ZoneGroupItem>(xml);
        Assert.Contains("<ZoneName>Porch</ZoneName>", Write(member));
    }

    /// <summary>A record whose every member holds a value of its own: numbers count up, flags are set, arrays hold two.</summary>
    static T Filled<T>() => (T)Fill(typeof(T));

    /// <summary>
    /// The counter is shared by every Fill call and is never reset, so within one record no two
    /// numbers or strings are equal.
    /// </summary>
    static int next;

    static object Fill(Type type) {
        // Each int and string takes the next count; in a fresh run, an int then a string give 1
        // and "text 2".
        if (type == typeof(int)) return ++next;
        if (type == typeof(bool)) return true;
        if (type == typeof(string)) return "text " + ++next;
        if (type.IsArray) {
            var array = Array.CreateInstance(type.GetElementType(), 2);
            for (int i = 0; i < array.Length; i++) array.SetValue(Fill(type.GetElementType()), i);
            return array;
        }
        // Every other type needs a public parameterless constructor, and ExtensionData is skipped.
        var record = Activator.CreateInstance(type);
        foreach (var property in type.GetProperties().Where(p => p.Name != "ExtensionData"))
            property.SetValue(record, Fill(property.PropertyType));
        return record;
    }

    static void AssertSameMembers(object expected, object actual) {
        // Members are matched by property name on the actual object's type, so extra properties
        // there are ignored.
        if (expected is string || expected.GetType().IsValueType) {
            Assert.Equal(expected, actual);
        } else if (expected is Array array) {
            var arrived = Assert.IsAssignableFrom<Array>(actual);
            Assert.Equal(array.Length, arrived.Length);
            for (int i = 0; i < array.Length; i++) AssertSameMembers(array.GetValue(i), arrived.GetValue(i));
        } else {
            foreach (var property in expected.GetType().GetProperties().Where(p => p.Name != "ExtensionData")) {
                var member = actual.GetType().GetProperty(property.Name);
                Assert.True(member != null, actual.GetType().Name + " has no " + property.Name);
                AssertSameMembers(property.GetValue(expected), member.GetValue(actual));
            }
        }
    }

    static string Write(object record) {
        var text = new StringWriter();
        // Disposing the writer flushes it before the text is read.
        using (var writer = XmlWriter.Create(text))
            new DataContractSerializer(record.GetType()).WriteObject(writer, record);
        return text.ToString();
    }

    static T Read<T>(string xml) {
        using (var reader = XmlReader.Create(new StringReader(xml)))
            return (T)new DataContractSerializer(typeof(T)).ReadObject(reader);
    }
}
