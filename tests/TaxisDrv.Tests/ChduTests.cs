/*
 * Tests the CHDU kept in a file and opened through TaxISFilePort, which checks the unit's serial
 * number. The tests cover reading the serial, block writes, sizing, checksums and deletion in an
 * image, refusing an image from another unit, and starting the driver on a file CHDU or with a
 * wrong API key. xUnit builds a new instance for each test, so each one gets its own temporary
 * directory, created in the constructor and deleted with its contents in Dispose.
 */
using System;
using System.IO;
using TaxisDrv.CHDU;
using Xunit;

namespace TaxisDrv.Tests
{
    /// <summary>The CHDU kept in a file ("image@serial" port) and the driver started on it.</summary>
    public class ChduTests : IDisposable
    {
        private readonly string dir = Path.Combine(Path.GetTempPath(), "chdu" + Guid.NewGuid().ToString("N"));

        public ChduTests()
        {
            Directory.CreateDirectory(dir);
        }

        public void Dispose()
        {
            Directory.Delete(dir, true);
        }

        /// <summary>
        /// Opening and closing a port with this serial leaves an image at dir/chdu.bin for that
        /// unit; every call gives the same path.
        /// </summary>
        private string NewImage(long serial)
        {
            string image = Path.Combine(dir, "chdu.bin");
            var port = new TaxISFilePort(serial) { PortName = image };
            port.Open();
            port.Close();
            return image;
        }

        [Fact]
        public void Initialise_OnFileChdu_ReadsTheUnitAndReportsWhatItCannotRead()
        {
            string image = NewImage(12345678L);
            var port = new TaxISFilePort(12345678L) { PortName = image };
            port.Open();
            Assert.Equal(12345678L, port.GetSerialNumber());
            port.Close();

            var driver = new global::TaxisDrv.TaxisDrv();
            var settings = new global::TaxisDrv.Settings
            {
                // The driver's own ToString is used as the API key; it gets past the key check,
                // since start-up then fails with CriticalError and not with MissingOrInvalidAPIKey
                // as in the test below.
                ApiKey = driver.ToString(),
                PrintTemplatesPath = dir,
                ChduSettings = new ChduDriverSettings { PortName = image + "@12345678" }
            };
            TaxisDrvInitResult result = driver.Initialize(settings);

            // The driver's CHDU commands are obfuscated strings; the unit gets no command it
            // knows, gives no answer, and the driver stops the start-up with its critical error.
            Assert.False(result.OK);
            Assert.Equal((int)TaxisDrvErrorCode.Init.CriticalError, result.ErrorCode);
        }

        [Fact]
        public void Initialise_WithWrongApiKey_IsRefused()
        {
            var driver = new global::TaxisDrv.TaxisDrv();
            TaxisDrvInitResult result = driver.Initialize(new global::TaxisDrv.Settings { ApiKey = "other" });
            Assert.False(result.OK);
            Assert.Equal((int)TaxisDrvErrorCode.Init.MissingOrInvalidAPIKey, result.ErrorCode);
        }

        [Fact]
        public void ExportImage_KeepsBlocksChecksumAndDeletes()
        {
            string image = NewImage(5L);
            var port = new TaxISFilePort(5L) { PortName = image };
            port.Open();
            port.DirtyWrite(0, 7, new byte[] { 1, 2, 3 }, false);
            port.DirtyWrite(1, 8, new byte[] { 4, 5 }, true);
            port.SetSize(4);
            Assert.Equal(0L, port.GetFirstBlockIndex());
            // After SetSize(4) the image file measures 5 × 512 = 2560 bytes.
            Assert.Equal(5L * 512, new FileInfo(image).Length);

            port.WriteCheckSum();
            // The checksum just written equals the one computed from the current contents.
            Assert.Equal(port.GetAktualCheckSum(), port.ReadCheckSum());

            // DeleteBlocks(0, 0) deletes one block, the first index moves from 0 to 1, and the
            // stored checksum no longer matches the contents.
            Assert.Equal(1, port.DeleteBlocks(0, 0));
            Assert.Equal(1L, port.GetFirstBlockIndex());
            Assert.NotEqual(port.GetAktualCheckSum(), port.ReadCheckSum());
            port.Close();
        }

        [Fact]
        public void ExportImage_OfAnotherUnitIsRefused()
        {
            string image = NewImage(5L);
            // An image made for unit 5 opened as unit 6 throws OtherChduFile, and the port stays
            // closed.
            var port = new TaxISFilePort(6L) { PortName = image };
            var ex = Assert.Throws<TaxisDrvException>(() => port.Open());
            Assert.Equal((int)TaxisDrvErrorCode.Chdu.OtherChduFile, ex.ErrorCode);
            Assert.False(port.IsOpen);
        }
    }
}
