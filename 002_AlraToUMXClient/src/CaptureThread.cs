/*
 * Runs a capture session on a BackgroundWorker. The DoWork loop fetches a camera preview frame on
 * every pass and raises PreviewImageEvent for it. Every fifth pass it asks the biometric
 * operations for a finished result, and the device version decides which request is used. When a
 * result arrives, processBiometricData decodes each base64 eye and face image, turns marker-tagged
 * YUV data into a 24-bit BMP, can flip the rows, and fills one CaptureCompletedEventArgs that
 * callers read through the property. _cameraOperations and the public option fields are read by
 * the worker thread without locking, so they must be set before RunWorkerAsync.
 */
using System;
using System.Threading;
using System.Diagnostics;
using System.ComponentModel;

using AlraTo.UMXClient.Events;
using AlraTo.UMXClient.Packets;
using AlraTo.UMXClient.Operations;
using AlraTo.UMXClient.Entities;

using System.IO;
using System.Drawing;

namespace AlraTo.UMXClient
{
    /// <summary>
    /// As a BackgroundWorker, RunWorkerAsync with a seconds argument starts the loop, and
    /// CancelAsync sets the CancellationPending flag that the loop polls.
    /// </summary>
    internal class CaptureThread : BackgroundWorker
    {
        internal delegate void PreviewImageEventHandler(PreviewImageEventArgs previewImageEventArgs);
        internal delegate void TimeOutEventHandler(); 

        /// <summary>
        /// Raised on the worker thread and without a null check, so a handler must be attached
        /// before the run starts and must marshal to a UI thread itself.
        /// </summary>
        internal event PreviewImageEventHandler PreviewImageEvent;
        /// <summary>
        /// Raised at most once per run, with the same null-check rule; the loop keeps polling after
        /// it fires until it is cancelled or a result arrives.
        /// </summary>
        internal event TimeOutEventHandler TimeOutEvent;

        /// <summary>
        /// When true, every decoded image, including converted YUV frames, has its BMP rows
        /// reversed by doVerticalFlip before it is stored.
        /// </summary>
        public bool _verticalFlip = false;

        /// <summary>
        /// Not set by the constructor; DoWork and processBiometricData dereference it, so it must
        /// be assigned before the worker runs.
        /// </summary>
        public CameraOperations _cameraOperations;
        private BiometricOperations _biometricOperations;
        private DeviceInfoOperations _deviceInfoOperations;
        /// <summary>
        /// Replaced by each processBiometricData call; null until a result is processed, and only
        /// partly filled when an image fails to decode.
        /// </summary>
        private CaptureCompletedEventArgs _captureCompletedEventArgs;

        private bool streamingMode = false;

        /// <summary>
        /// _rawData keeps the decoded BMP bytes in the result and _imageData also builds Image
        /// objects from them; both default to true and each can be turned off on its own.
        /// </summary>
        public bool _rawData = true;
        public bool _imageData = true;

        internal CaptureThread(BiometricOperations biometricOperations, DeviceInfoOperations deviceInfoOperations)
        {
            _biometricOperations = biometricOperations;
            _deviceInfoOperations = deviceInfoOperations;
            DoWork += new DoWorkEventHandler(_backgroundWorker_DoWork);
        }
        private void _backgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            // Queried once per run, before the loop, so the same request type is used for the
            // whole session.
            bool isNewUmx = checkAppVersion();

            var worker = sender as BackgroundWorker;
            // e.Argument must be a boxed double of seconds; an int or any other type makes this
            // unboxing cast throw InvalidCastException.
            var timeoutInSeconds = TimeSpan.FromSeconds((double)e.Argument);
            var stopWatch = Stopwatch.StartNew();

            int sleepDuration = 10; // Milli-Second
            // 50 / 10 gives 5 passes between result polls; because of the pre-decrement the first
            // poll happens on the fifth pass, and the counter is reset to 5 after each poll.
            int BioStatusDuration = 50 / sleepDuration;
            // Works as a once-only flag, so TimeOutEvent fires a single time even though the loop
            // keeps running after the deadline.
            int BioStatusTimeout = 0;

            while (!worker.CancellationPending)
            {
                if (--BioStatusDuration == 0)
                {
                    CommonCollectionResponse<BiometricData> responseData = null;
                    BioStatusDuration = 50 / sleepDuration;

                    if (isNewUmx)
                    {
                        responseData = _biometricOperations.GetBiometricDataVer1();
                    }
                    else
                    {
                        responseData = _biometricOperations.GetBiometricData();
                    }

                    // Only the first item is used; a null response, a null list or an empty list
                    // just lets the loop go on.
                    if (responseData != null && responseData.Items != null && responseData.Items.Length > 0)
                    {
                        processBiometricData(e, responseData.Items[0]);
                        // Returning here skips the cancellation assignments at the end, so the
                        // outcome is whatever processBiometricData left in e.Result.
                        return;
                    }  
                }

                // Fetched on every pass, apart from the result poll; a null frame raises no event.
                FaceIrisCapture faceIrisCapture = _cameraOperations.GetPreviewData();

                if (faceIrisCapture != null)
                {
                    PreviewImageEventArgs previewImageEventArgs = new PreviewImageEventArgs();
                    previewImageEventArgs.FaceIrisCapture = faceIrisCapture;
                    PreviewImageEvent(previewImageEventArgs);
                }

                // The real pass length is this sleep plus the time spent in device calls, so polls
                // are at least 50 ms apart rather than exactly 50 ms.
                Thread.Sleep(sleepDuration);

                // Checked after the sleep; e.Result is set false here, but a result processed
                // later can still overwrite it with true.
                if (stopWatch.Elapsed > timeoutInSeconds && BioStatusTimeout == 0)
                {
                    BioStatusTimeout++;
                    e.Result = false;
                    TimeOutEvent();
                }
            }

            // Reached only through cancellation, and marks the run as both cancelled and failed.
            e.Result = false;
            e.Cancel = true;
        }

        /// <summary>
        /// Builds a ten-digit number from a leading 1 and the first three dot-separated parts, each
        /// padded to three digits, and reports true only when it is strictly greater than the
        /// threshold; for example "1.1.7" becomes 1001001007 (false) and "2.0.5" becomes 1002000005
        /// (true).
        /// </summary>
        private bool checkAppVersion()
        {
            bool isNUMX = false;
            string verslStr = _deviceInfoOperations.GetVersion();

            // A version string shorter than five characters is treated as the older device and is
            // not parsed.
            if(verslStr.Length >= 5)
            {
                int baseMainVersion = 1001002033;  // for NEW UMX 
                string[] buff = verslStr.Split(".".ToCharArray());
               
                string verNum = "1"+ int.Parse(buff[0]).ToString("D3")
                    + int.Parse(buff[1]).ToString("D3")
                    + int.Parse(buff[2]).ToString("D3");

                if(int.Parse(verNum) > baseMainVersion)
                {
                    isNUMX = true;
                }
            }

            return isNUMX;
        }

        // for preview YUVSub2 -> BMP24 converter 
        private void doCheckYUVSub2AndGenerateBmp(ref byte[] tmp)
        {
            // Chooses by content: a buffer ending in the bytes 'Y','U' is converted to a 24-bit
            // BMP, one starting with 'B','M' is kept as is, and anything else, or anything too
            // short to check, becomes null so the caller treats it as a failure.
            if (tmp == null)
            {
                return;
            }

            if (tmp.Length < 2)
            {
                tmp = null;
                return;
            }

            // IR-Iris Image : YUVSub2 Type 
            if (tmp[tmp.Length - 2] == 'Y' && tmp[tmp.Length - 1] == 'U')
            {
                // The last 56 bytes hold the metadata block that ends in the marker, so a shorter
                // buffer cannot carry it.
                if (tmp.Length < 56)
                {
                    tmp = null;
                    return;
                }

                int meta_offset = tmp.Length - 56;
                // Width and height are little-endian 32-bit values at offsets 18 and 22 of that
                // block, the same places a BMP header uses; a top byte of 0x80 or more wraps the
                // int negative under default unchecked arithmetic, and the range check then
                // rejects it.
                int image_width_h = tmp[meta_offset + 18] + (tmp[meta_offset + 18 + 1] * 0x100)
                    + (tmp[meta_offset + 18 + 2] * 0x100 * 0x100) + (tmp[meta_offset + 18 + 3] * 0x100 * 0x100 * 0x100);
                int image_height_v = tmp[meta_offset + 22] + (tmp[meta_offset + 22 + 1] * 0x100)
                    + (tmp[meta_offset + 22 + 2] * 0x100 * 0x100) + (tmp[meta_offset + 22 + 3] * 0x100 * 0x100 * 0x100);

                // Setting image size rule 
                if (image_width_h < 0 || image_width_h > 720 || image_height_v < 0 || image_height_v > 960)
                {
                    tmp = null;
                    return;
                }

                // Covers the W*H bytes of YUV data plus the 54 header bytes the converter copies
                // from just after them; for W=4 and H=3 this is 66.
                long requiredLength = (long)image_width_h * image_height_v + 54;
                if (image_width_h > 0 && image_height_v > 0)
                {
                    // Highest index the converter reads: the last even column times H, plus twice
                    // the last even row, plus 3 for the four-byte group. For W=4 and H=3 that is
                    // 2*3 + 2*2 + 3 = 13, so the 66 from the header rule still decides.
                    long lastIndex = (long)((image_width_h - 1) / 2 * 2) * image_height_v
                        + ((image_height_v - 1) / 2 * 2) * 2 + 3;
                    requiredLength = Math.Max(requiredLength, lastIndex + 1);
                }

                if (tmp.Length < requiredLength)
                {
                    tmp = null;
                    return;
                }

                // A 54-byte header plus three bytes per pixel with no row padding, e.g. 54 + 4*3*3
                // = 90 for a 4x3 frame.
                byte[] toBuffer = new byte[54 + image_width_h * image_height_v * 3];
                rotateLeftYUVSub2toBMP24_PC(tmp, toBuffer, image_width_h, image_height_v);
                tmp = toBuffer;
                
                return;
            }
            else if (tmp[0] == 'B' && tmp[1] == 'M')
            {
                return;
            }

            tmp = null;
        }

        /// <summary>
        /// Reverses the row order of a BMP in place, using the header's little-endian pixel-data
        /// offset (bytes 10-13), width (18-21), height (22-25) and bit depth (28-29); rows are
        /// taken as width times bytes-per-pixel long, with no padding.
        /// </summary>
        private void doVerticalFlip(ref byte[] tmp)
        {
            if (tmp == null)
            {
                return;
            }

            // 30 bytes is the smallest buffer that holds the bit-depth field at bytes 28-29.
            if (tmp.Length < 30)
            {
                tmp = null;
                return;
            }

            int off_set = tmp[10] + (tmp[11] * 256) + (tmp[12] * 256 * 256) + (tmp[13] * 256 * 256 * 256);
            int lineWidth = tmp[18] + (tmp[19] * 256) + (tmp[20] * 256 * 256) + (tmp[21] * 256 * 256 * 256);
            int lineCount = tmp[22] + (tmp[23] * 256) + (tmp[24] * 256 * 256) + (tmp[25] * 256 * 256 * 256);

            ushort depth = (ushort)((tmp[28]) + (tmp[29] * 256));

            // Depths below 8 bits give 0 bytes per pixel, so no bytes are swapped.
            int pixelSize = depth / 8;

            // Bounds are checked only when there is more than one row; with one row or fewer the
            // swap loop runs zero times.
            if (lineCount > 1)
            {
                long rowSize = (long)lineWidth * pixelSize;
                if (off_set < 0 || lineWidth < 0 || (long)off_set + rowSize * lineCount > tmp.Length)
                {
                    tmp = null;
                    return;
                }
            }

            // Swaps row i with row count-1-i up to the middle; with 5 rows that is 0↔4 and 1↔3,
            // and row 2 stays in place.
            for (int i = 0; i < (lineCount / 2); i++)
            {
                for (int j = 0; j < (lineWidth) * pixelSize; j++)
                {
                    byte t = tmp[off_set + j + (lineCount - i - 1) * (lineWidth * pixelSize)];
                    tmp[off_set + j + (lineCount - i - 1) * (lineWidth * pixelSize)] = tmp[off_set + j + (i) * (lineWidth * pixelSize)];
                    tmp[off_set + j + (i) * (lineWidth * pixelSize)] = t;

                }
            }
        }

        /// <summary>
        /// Decodes one base64 image, runs the YUV conversion only when the caller's mode flag asks
        /// for it, then the optional flip, and turns a null outcome into e.Result = false. Null or
        /// empty input returns null without touching e.Result, and invalid base64 makes
        /// Convert.FromBase64String throw FormatException.
        /// </summary>
        private byte[] generateBmpFromBase64(ref DoWorkEventArgs e, string base64, bool checkYUVSub2 = false)
        {
            if (base64 == null || base64.Length <= 0)
            {
                return null;
            }

            byte[] toByteArray = Convert.FromBase64String(base64);

            // Without the flag the bytes pass through unchecked, so they are not required to start
            // with 'BM'.
            if (checkYUVSub2)
            {
                doCheckYUVSub2AndGenerateBmp(ref toByteArray);
            }

            // The flip runs after conversion, so it reads the 24-bit BMP header rather than raw
            // YUV data.
            if(_verticalFlip)
            {
                doVerticalFlip(ref toByteArray);
            }

            if (toByteArray == null)
            {
                e.Result = false;
            }

            return toByteArray;
        }

        /// <summary>
        /// Returns null for null input; Image.FromStream throws ArgumentException when the bytes
        /// are not a readable image.
        /// </summary>
        private Image generateImageFromByteArr(byte[] arr)
        {
            if (arr == null)
            {
                return null;
            }

            // The stream must stay open for as long as the image is used.
            MemoryStream ms = new MemoryStream(arr);
            return Image.FromStream(ms);
        }

        /// <summary>
        /// Fills a new result section by section in this order: left eye, right eye, enrolment
        /// template, iris off-face, far off-face, far on-face, near off-face, near on-face, then
        /// message and record version. A section is skipped when its base64 field is null or empty;
        /// if decoding yields null the method returns at once, later sections stay unset and
        /// e.Result is false.
        /// </summary>
        private void processBiometricData(DoWorkEventArgs e, BiometricData biometricData)
        {
            _captureCompletedEventArgs = new CaptureCompletedEventArgs();
            // Set before any image is decoded, so it stays true even when a later section fails
            // and returns early.
            _captureCompletedEventArgs.Completed = true;
            _captureCompletedEventArgs.EncounterId = biometricData.EncounterId;
            // DateTime.Parse throws on a timestamp it cannot read, and the exception then ends
            // DoWork.
            _captureCompletedEventArgs.Timestamp = DateTime.Parse(biometricData.Timestamp);
            _captureCompletedEventArgs.SerialNumber = biometricData.SerialNumber;

            if(biometricData.LeftEye != null && biometricData.LeftEye.Length > 0)
            {
                byte[] leyeByte = generateBmpFromBase64(ref e, biometricData.LeftEye);

                if (leyeByte == null)
                { 
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.LeftEye8bitBmpByteArray = leyeByte;
                }
                
                if (_imageData)
                {
                    _captureCompletedEventArgs.LeftEye = generateImageFromByteArr(leyeByte);
                }
                
                // Quality metrics are attached whenever the image decoded, whatever the raw and
                // image flags say.
                _captureCompletedEventArgs.LeftEyeImageQualityMetrics = new ImageQualityMetrics(biometricData.LeftEyeUsableIrisArea,
                        biometricData.LeftEyeQualityScore, biometricData.LeftEyeQualityOk);
                _captureCompletedEventArgs.LeftEyeDuplicateUUID = biometricData.LeftEyeDuplicateUUID;
            }

            if (biometricData.RightEye != null && biometricData.RightEye.Length > 0)
            {
                byte[] reyeByte = generateBmpFromBase64(ref e, biometricData.RightEye);

                if (reyeByte == null)
                {
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.RightEye8bitBmpByteArray = reyeByte;
                }

                if (_imageData)
                {
                    _captureCompletedEventArgs.RightEye = generateImageFromByteArr(reyeByte);
                }

                _captureCompletedEventArgs.RightEyeImageQualityMetrics = new ImageQualityMetrics(biometricData.RightEyeUsableIrisArea,
                        biometricData.RightEyeQualityScore, biometricData.RightEyeQualityOk);
                _captureCompletedEventArgs.RightEyeDuplicateUUID = biometricData.RightEyeDuplicateUUID;
            }

            // Built even when both template strings are empty; both arrays are then null.
            _captureCompletedEventArgs.EnrolTemplate = CreateEnrolTemplate(biometricData.LeftEyeEnrolTemplate, biometricData.RightEyeEnrolTemplate);

            // off-fac image check
            if (biometricData.IrisOffFace != null && biometricData.IrisOffFace.Length > 0)
            { 
                // The iris off-face image uses the camera's YUVSub2Mode, while both off-face face
                // images use FaceYUVSub2Mode; on-face images are passed false and never go through
                // the YUV check.
                byte[] ioffiByte = generateBmpFromBase64(ref e, biometricData.IrisOffFace, _cameraOperations.YUVSub2Mode);
                
                if (ioffiByte == null)
                {
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.IrisOffFace24bitBmpByteArray = ioffiByte;
                }

                if (_imageData)
                {
                    _captureCompletedEventArgs.IrisOffFace = generateImageFromByteArr(ioffiByte);
                }
            }

            if (biometricData.FarOffFace != null && biometricData.FarOffFace.Length > 0)
            {
                byte[] faroffiByte = generateBmpFromBase64(ref e, biometricData.FarOffFace, _cameraOperations.FaceYUVSub2Mode);
                if (faroffiByte == null)
                {
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.FarOffFace24bitBmpByteArray = faroffiByte;
                }

                if (_imageData)
                {
                    _captureCompletedEventArgs.FarOffFace = generateImageFromByteArr(faroffiByte);
                }

                _captureCompletedEventArgs.FarOffFaceFeatureInfo = new FaceFeatureInfo(biometricData.FarOffFaceEyeWidth,
                    biometricData.FarOffFaceFeatureSize, biometricData.FarOffFaceFrontalFaceScore, biometricData.FarOffFaceLeftEyeX,
                    biometricData.FarOffFaceRightEyeX, biometricData.FarOffFaceRoll, biometricData.FarOffFaceScore, biometricData.FarOffFaceLEDState);
                _captureCompletedEventArgs.EnrolFarOffFaceFeature = CreateEnrolFaceFeature(biometricData.FarOffFaceFeature);
                _captureCompletedEventArgs.FarOffFaceDuplicateUUID = biometricData.FarOffFaceDuplicateUUID;
            }

            if (biometricData.FarOnFace != null && biometricData.FarOnFace.Length > 0)
            {
                byte[] faronfByte = generateBmpFromBase64(ref e, biometricData.FarOnFace, false);
                if (faronfByte == null)
                {
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.FarOnFace8bitBmpByteArray = faronfByte;
                }

                if (_imageData)
                {
                    _captureCompletedEventArgs.FarOnFace = generateImageFromByteArr(faronfByte);
                }

                _captureCompletedEventArgs.FarOnFaceFeatureInfo = new FaceFeatureInfo(biometricData.FarOnFaceEyeWidth,
                    biometricData.FarOnFaceFeatureSize, biometricData.FarOnFaceFrontalFaceScore, biometricData.FarOnFaceLeftEyeX,
                    biometricData.FarOnFaceRightEyeX, biometricData.FarOnFaceRoll, biometricData.FarOnFaceScore, biometricData.FarOnFaceLEDState);
                _captureCompletedEventArgs.EnrolFarOnFaceFeature = CreateEnrolFaceFeature(biometricData.FarOnFaceFeature);
                _captureCompletedEventArgs.FarOnFaceDuplicateUUID = biometricData.FarOnFaceDuplicateUUID;
            }

            if (biometricData.NearOffFace != null && biometricData.NearOffFace.Length > 0)
            {
                byte[] nearoffiByte = generateBmpFromBase64(ref e, biometricData.NearOffFace, _cameraOperations.FaceYUVSub2Mode);
                if (nearoffiByte == null)
                {
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.NearOffFace24bitBmpByteArray = nearoffiByte;
                }

                if (_imageData)
                {
                    _captureCompletedEventArgs.NearOffFace = generateImageFromByteArr(nearoffiByte);
                }

                _captureCompletedEventArgs.NearOffFaceFeatureInfo = new FaceFeatureInfo(biometricData.NearOffFaceEyeWidth, 
                    biometricData.NearOffFaceFeatureSize, biometricData.NearOffFaceFrontalFaceScore, biometricData.NearOffFaceLeftEyeX,
                    biometricData.NearOffFaceRightEyeX, biometricData.NearOffFaceRoll, biometricData.NearOffFaceScore, biometricData.NearOffFaceLEDState);
                _captureCompletedEventArgs.EnrolNearOffFaceFeature = CreateEnrolFaceFeature(biometricData.NearOffFaceFeature);
                _captureCompletedEventArgs.NearOffFaceDuplicateUUID = biometricData.NearOffFaceDuplicateUUID;
            }

            if (biometricData.NearOnFace != null && biometricData.NearOnFace.Length > 0)
            {
                byte[] nearonfByte = generateBmpFromBase64(ref e, biometricData.NearOnFace, false);
                if (nearonfByte == null)
                {
                    return;
                }

                if (_rawData)
                {
                    _captureCompletedEventArgs.NearOnFace8bitBmpByteArray = nearonfByte;
                }

                if (_imageData)
                {
                    _captureCompletedEventArgs.NearOnFace = generateImageFromByteArr(nearonfByte);
                }

                _captureCompletedEventArgs.NearOnFaceFeatureInfo = new FaceFeatureInfo(biometricData.NearOnFaceEyeWidth, biometricData.NearOnFaceFeatureSize,
                    biometricData.NearOnFaceFrontalFaceScore, biometricData.NearOnFaceLeftEyeX,
                    biometricData.NearOnFaceRightEyeX, biometricData.NearOnFaceRoll, biometricData.NearOnFaceScore, biometricData.NearOnFaceLEDState);
                _captureCompletedEventArgs.EnrolNearOnFaceFeature = CreateEnrolFaceFeature(biometricData.NearOnFaceFeature);
                _captureCompletedEventArgs.NearOnFaceDuplicateUUID = biometricData.NearOnFaceDuplicateUUID;
            }

            // Copied only when every present image decoded, since an early return above skips
            // these lines.
            _captureCompletedEventArgs.ErrorMessage = biometricData.ErrorMessage;
            _captureCompletedEventArgs.RecordVersion = biometricData.RecordVersion;

            // The only place e.Result becomes true.
            e.Result = true;
        }

        internal CaptureCompletedEventArgs CaptureCompletedEventArgs
        {
            get { return _captureCompletedEventArgs; }
        }

        public bool StreamingMode
        {
            get { return streamingMode; }
            set { streamingMode = value; }
        }

        /// <summary>
        /// Each side is decoded on its own; a null or empty string leaves that side's array null,
        /// and invalid base64 throws FormatException.
        /// </summary>
        internal EnrolTemplate CreateEnrolTemplate(string leftEyeTemplateAsBase64, string rightEyeTemplateAsBase64)
        {
            byte[] leftEyeTemplate = null;
            
            if (leftEyeTemplateAsBase64 != null && leftEyeTemplateAsBase64.Length > 0)
            {
                leftEyeTemplate = Convert.FromBase64String(leftEyeTemplateAsBase64);
            }

            byte[] rightEyeTemplate = null;

            if (rightEyeTemplateAsBase64 != null && rightEyeTemplateAsBase64.Length > 0)
            {
                rightEyeTemplate = Convert.FromBase64String(rightEyeTemplateAsBase64);
            }
            
            EnrolTemplate enrolTemplate = new EnrolTemplate(leftEyeTemplate, rightEyeTemplate);
            return enrolTemplate;
        }

        /// <summary>
        /// Returns an object in every case, wrapping a null array when the string is null or empty.
        /// </summary>
        internal EnrolFaceFeature CreateEnrolFaceFeature(string faceFeatureAsBase64)
        {
            byte[] farOffFaceFeature = null;
            
            if (faceFeatureAsBase64 != null && faceFeatureAsBase64.Length > 0)
            {
                farOffFaceFeature = Convert.FromBase64String(faceFeatureAsBase64);
            }
            
            return new EnrolFaceFeature(farOffFaceFeature);
        }

        //PC용 Vertical Line 단위로 회전(for 640*480 Sub YUV)
        private bool rotateLeftYUVSub2toBMP24_PC(byte[] image, byte[] toBuffer, int targetW, int targetH)
        {
            // Turns packed U,Y0,V,Y1 groups into 24-bit BGR pixels in two passes. The first fills
            // the even output columns for each pair of rows, and the second fills the odd columns
            // by averaging their neighbours. It returns false only for null buffers, so the input
            // and output must already be sized as the caller checks.
            if (image == null || toBuffer == null)
            {
                return false;
            }

            // Output pixels start after a 54-byte header, copied unchanged from the 54 source
            // bytes that follow the W*H bytes of YUV data.
            int idx = 54;
            int fileSrcRaw = targetW * targetH;

            for (int i = 0; i < idx; i++)//원본데이터 헤더부분 복사
            {
                toBuffer[i] = image[fileSrcRaw + i];
            }

            int switchW = targetH;//go_to_line_vol

            int Y, U, V;

            int bmp_line_size = 3 * targetW;//index 1개가 한줄RGB(3)

            int f;
            for (f = 0; f < targetW; f += 2)
            {
                // Each pair of output columns f and f+1 takes 2*H consecutive source bytes,
                // starting at f*H.
                int yo_buf_offset = f * switchW;
                int height;
                for (height = 0; height < targetH; height += 2)
                {
                    int vo_buf_offset_y = height;
                    int vo_buf_offset_x = f;

                    int bmp_buf_offset = vo_buf_offset_y * bmp_line_size + vo_buf_offset_x * 3; //역상4
                    int bmp_buf_offset_2 = bmp_buf_offset + (bmp_line_size);//역상2x

                    int t; //자주쓰는 변수재사용
                    // The four-byte group at t holds U, Y0, V, Y1; Y0 becomes the pixel at row
                    // height and Y1 the pixel one row below, both in column f and sharing U and V.
                    t = yo_buf_offset + (height << 1);
                    Y = image[t + 1] - 16;//yo 16~235
                    U = image[t] - 128;//uo -112~128
                    V = image[t + 2] - 128;//vo -100~128

                    int R, G, B;
                    // Integer BT.601 conversion scaled by 256, with +128 for rounding, then
                    // clamped to 0..255; for a Y byte of 235 and U=V=128, R = (298*219 + 128) >> 8
                    // = 255, and a Y byte of 16 gives 0 on all channels.
                    R = (298 * Y + 409 * V + 128) >> 8;
                    G = (298 * Y - 100 * U - 208 * V + 128) >> 8;
                    B = (298 * Y + 516 * U + 128) >> 8;
                    if (R < 0)
                        R = 0;
                    else if (R > 255)
                        R = 255;// red 
                    if (G < 0)
                        G = 0;
                    else if (G > 255)
                        G = 255;//green
                    if (B < 0)
                        B = 0;
                    else if (B > 255)
                        B = 255;//blue

                    // BMP stores each pixel as blue, green, red.
                    toBuffer[idx + bmp_buf_offset + 0] = (byte)(B);
                    toBuffer[idx + bmp_buf_offset + 1] = (byte)(G);
                    toBuffer[idx + bmp_buf_offset + 2] = (byte)(R);

                    Y = image[t + 3] - 16;//y1
                    R = (298 * Y + 409 * V + 128) >> 8;
                    G = (298 * Y - 100 * U - 208 * V + 128) >> 8;
                    B = (298 * Y + 516 * U + 128) >> 8;
                    if (R < 0)
                        R = 0;
                    else if (R > 255)
                        R = 255;// red 
                    if (G < 0)
                        G = 0;
                    else if (G > 255)
                        G = 255;//green
                    if (B < 0)
                        B = 0;
                    else if (B > 255)
                        B = 255;//blue

                    toBuffer[idx + bmp_buf_offset_2 + 0] = (byte)(B);
                    toBuffer[idx + bmp_buf_offset_2 + 1] = (byte)(G);
                    toBuffer[idx + bmp_buf_offset_2 + 2] = (byte)(R);
                }
            }
            // Second pass, row by row: each odd column gets the per-channel average of its left
            // and right neighbours, rounded down, so 100 and 103 give 101.
            for (f = 0; f < targetH; f++)  //중간의 나머지 라인 보간
            {
                int bmp_buf_offset_y = f;
                int bmp_buf_offset_x = 0;
                int bmp_buf_offset = (bmp_buf_offset_y * bmp_line_size) + (bmp_buf_offset_x * 3);//역상4

                int height;
                for (height = 1; height < targetW - 1; height += 2)
                {
                    int t;
                    t = height * 3;
                    toBuffer[idx + bmp_buf_offset + t + 0] = (byte)((toBuffer[idx + bmp_buf_offset + t - 3] + toBuffer[idx + bmp_buf_offset + t + 3]) >> 1);//윗줄 >> 2 반올림
                    toBuffer[idx + bmp_buf_offset + t + 1] = (byte)((toBuffer[idx + bmp_buf_offset + t - 2] + toBuffer[idx + bmp_buf_offset + t + 4]) >> 1);
                    toBuffer[idx + bmp_buf_offset + t + 2] = (byte)((toBuffer[idx + bmp_buf_offset + t - 1] + toBuffer[idx + bmp_buf_offset + t + 5]) >> 1);
                }

                // With an even width the last column is odd and has no right neighbour, so it
                // copies the pixel to its left; with an odd width the last column is even and was
                // filled in the first pass.
                if (targetW % 2 == 0)
                {
                    height = (targetW - 1) * 3;
                    toBuffer[idx + bmp_buf_offset + height + 0] = toBuffer[idx + bmp_buf_offset + height - 3];//마지막픽셀 복사
                    toBuffer[idx + bmp_buf_offset + height + 1] = toBuffer[idx + bmp_buf_offset + height - 2];
                    toBuffer[idx + bmp_buf_offset + height + 2] = toBuffer[idx + bmp_buf_offset + height - 1];
                }
            }
            return true;
        }
    }
}
