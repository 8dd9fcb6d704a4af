/*
 * Checks the static converters. ValueSerializer turns a value into text and returns null for a
 * value that should be left out. ValueDeserializer parses text into a requested type and falls
 * back to the given defaults only when the text is null.
 */
using System;
using System.Globalization;
using System.Threading;
using Net.Tortevik.BackupCore.XSerialization;
using Xunit;

namespace Backup.Tests.XSerialization
{
    public class ValueConversionTests
    {
        private enum Mode { Off, Fast }

        [Fact]
        public void SerializeValueWritesInvariantTextAndLeavesDefaultsOut()
        {
            // Switches to a culture that uses a comma as its decimal separator, then restores it
            // in finally so later code on this thread is unaffected.
            CultureInfo saved = Thread.CurrentThread.CurrentCulture;
            Thread.CurrentThread.CurrentCulture = new CultureInfo("fr-FR");
            try
            {
                Assert.Equal("1.5", ValueSerializer.SerializeValue(1.5));
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = saved;
            }
            Assert.Equal("Fast", ValueSerializer.SerializeValue(Mode.Fast));
            // A NUL char is expected to come out empty, and the noncharacters U+FFFE and U+FFFF,
            // which XML cannot hold, are expected to be dropped.
            Assert.Equal(string.Empty, ValueSerializer.SerializeValue('\0'));
            Assert.Equal("ab", ValueSerializer.SerializeValue("a\uFFFEb\uFFFF"));
            Assert.Null(ValueSerializer.SerializeValue(null));
            // 3 is among the default values, so null means it is left out. 4 is not, so it is
            // written.
            Assert.Null(ValueSerializer.SerializeValue(3, new object[] { 1, 3 }));
            Assert.Equal("4", ValueSerializer.SerializeValue(4, new object[] { 1, 3 }));
        }

        [Fact]
        public void DeserializeValueParsesEachKindOfType()
        {
            Assert.Equal("a<b", (string)ValueDeserializer.DeserializeValue("a&lt;b", typeof(string)));
            // Enum text is matched without regard to case, so fast gives Mode.Fast.
            Assert.Equal(Mode.Fast, (Mode)ValueDeserializer.DeserializeValue("fast", typeof(Mode)));
            Assert.Equal(2.25, (double)ValueDeserializer.DeserializeValue("2.25", typeof(double)));
            // The expected DateTime reads the text month first.
            Assert.Equal(new DateTime(2024, 1, 2, 3, 4, 5), (DateTime)ValueDeserializer.DeserializeValue("01/02/2024 03:04:05", typeof(DateTime)));
            Assert.Equal(new Uri("ftp://127.0.0.1/x"), (Uri)ValueDeserializer.DeserializeValue("ftp://127.0.0.1/x", typeof(Uri)));
            Assert.Equal(5, (int?)ValueDeserializer.DeserializeValue("5", typeof(int?)));
            // Empty text is expected to give null for a nullable type but Guid.Empty for Guid.
            Assert.Null(ValueDeserializer.DeserializeValue("", typeof(int?)));
            Assert.Equal(Guid.Empty, (Guid)ValueDeserializer.DeserializeValue("", typeof(Guid)));
        }

        [Fact]
        public void MissingValueTakesTheDefaultButEmptyTextIsParsed()
        {
            Assert.Equal(21, (int)ValueDeserializer.DeserializeValue(null, typeof(int), new object[] { 21 }));
            // Defaults apply only to null. Empty text parsed as a string stays empty rather than
            // becoming x.
            Assert.Equal(string.Empty, (string)ValueDeserializer.DeserializeValue(string.Empty, typeof(string), new object[] { "x" }));
        }

        [Fact]
        public void BadTextAndUnparsableTypesFail()
        {
            Assert.Throws<FormatException>(() => ValueDeserializer.DeserializeValue("abc", typeof(int)));
            // NoParse has neither a static Parse nor a string constructor, so there is nothing to
            // parse with.
            var ex = Assert.Throws<InvalidOperationException>(() => ValueDeserializer.Parse("x", typeof(NoParse)));
            Assert.Contains("Parse method or constructor with string is not defined", ex.Message);
        }

        private class NoParse
        {
        }
    }
}
