/*
 * Sends blocking HTTP requests through HttpWebRequest and hands back the whole response body as a
 * string. Most methods follow one path: create the request with TimeoutMs, turn off keep-alive and
 * the 100-continue wait, copy the caller's headers, write the body and read the response to the
 * end. They report failure as false, with the exception message in errMsg. PostForm, PostBytes,
 * HttpGet and PostJson also abort the request and force a garbage collection in finally; PutForm
 * and PutJson have no finally. PutGzip instead returns either the body or an error text directly.
 */
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Collections.Generic;

namespace Transport
{
    class HttpClientHelper
    {
        /// <summary>
        /// Read when each request is built, so a change applies only to later calls; it limits both
        /// GetRequestStream and GetResponse. PutGzip does not use it and waits 30000 ms instead.
        /// </summary>
        public int TimeoutMs = 5000;

        /// <summary>
        /// HttpPost方式（application/x-www-form-urlencoded）请求:
        /// url：请求地址;
        /// postContent：请求的参数,例如: "op=processMessage&data={1}&sign={2}"
        /// otherHeader:其他的Header键值对例如Accept:，content-type:
        /// </summary>
        public  bool PostForm(string url, string postContent, Dictionary<string, string> otherHeader, out string errMsg, out string result)
        {
            // retValue turns true only after the response body has been read to the end; every
            // exception leaves it false.
            bool retValue = false;
            result = string.Empty;
            errMsg = string.Empty;
            HttpWebRequest httpRequest = null;
            try
            {
                httpRequest = (HttpWebRequest)WebRequest.Create(url);
                httpRequest.Method = "POST";
                httpRequest.Timeout = TimeoutMs; //指定请求到Internet源的超时时间，指定Timeout值，并指示当超时值是0时，系统应提供适合自己的默认超时值，超过超时值文件还没生成就抛异
                httpRequest.ContentType = "application/x-www-form-urlencoded";
                // ContentLength must equal the bytes actually written. It counts UTF-8 bytes,
                // which is what the default StreamWriter below emits: "a=中" is 5 bytes, not 3
                // characters. A null postContent throws here and is reported as failure.
                httpRequest.ContentLength = Encoding.UTF8.GetByteCount(postContent);
                // Sends the body at once instead of waiting for a 100 Continue reply; ServicePoint
                // is shared by requests to the same host, so the setting applies to them too.
                httpRequest.ServicePoint.Expect100Continue = false;
                httpRequest.KeepAlive = false;
                // HTTP/1.0 with KeepAlive off closes the connection after each response.
                httpRequest.ProtocolVersion = HttpVersion.Version10;
                //指定HTTP包头的其他元数据。
                if (otherHeader != null && otherHeader.Count > 0)
                {
                    foreach (var h in otherHeader)
                    {
                        // Headers.Add throws ArgumentException for restricted headers such as
                        // Content-Type, Content-Length or Accept, which must be set through
                        // request properties. The throw is caught, and the call returns false
                        // before anything is sent.
                        httpRequest.Headers.Add(h.Key, h.Value);
                    }
                }

                //写入传输的数据
                using (var requestStream = httpRequest.GetRequestStream())
                {
                    // Disposing the writer flushes it and closes the request stream. This must
                    // happen before GetResponse so that the full ContentLength has been sent.
                    using (StreamWriter reqStream = new StreamWriter(requestStream))
                    {
                        reqStream.Write(postContent);
                    }
                }

                //接收HTTP响应
                using (var response = (HttpWebResponse)httpRequest.GetResponse())
                {
                    using (var responseStream = response.GetResponseStream())
                    {
                        using (var respStream = new StreamReader(responseStream))
                        {
                            // GetResponse throws WebException for error statuses such as 404 or
                            // 500, so those land in the catch and their body is not returned.
                            result = respStream.ReadToEnd();
                            retValue = true;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                retValue = false;
                // errMsg carries only the exception message plus a trailing CRLF.
                errMsg = ex.Message + "\r\n";
            }
            finally
            {
                //释放连接资源
                if (httpRequest != null)
                    httpRequest.Abort();
                // Abort and the forced full garbage collection run on every call, whether it
                // succeeded or not, which adds the cost of a collection to each request.
                GC.Collect(); //清理资源
            }

            return retValue;
        }



        /// <summary>
        /// Post文件方式
        /// </summary>
        public  bool PostBytes(string url, byte[] fileContent, Dictionary<string, string> otherHeader, ref string errMsg, ref string result)
        {
            // errMsg is ref and is not cleared, so on success it still holds whatever the caller
            // passed in; only a failure overwrites it.
            bool retValue = false;
            result = string.Empty;
            HttpWebRequest httpRequest = null;
            try
            {
                httpRequest = (HttpWebRequest)WebRequest.Create(url);
                httpRequest.Method = "POST";
                httpRequest.Timeout = TimeoutMs; //指定请求到Internet源的超时时间，指定Timeout值，并指示当超时值是0时，系统应提供适合自己的默认超时值，超过超时值文件还没生成就抛异
                httpRequest.ContentType = "application/form-data";
                // A null fileContent throws NullReferenceException here, which is caught and
                // returned as false.
                httpRequest.ContentLength = fileContent.Length;
                httpRequest.ServicePoint.Expect100Continue = false;
                httpRequest.KeepAlive = false;
                httpRequest.ProtocolVersion = HttpVersion.Version10;
                //指定HTTP包头的其他元数据。
                if (otherHeader != null && otherHeader.Count > 0)
                {
                    foreach (var h in otherHeader)
                    {
                        httpRequest.Headers.Add(h.Key, h.Value);
                    }
                }

                //写入传输的数据
                using (var requestStream = httpRequest.GetRequestStream())
                {
                    // The bytes go out exactly as given; no multipart boundary or part headers are
                    // added around them.
                    requestStream.Write(fileContent, 0, fileContent.Length);
                }

                //接收HTTP响应
                using (var response = (HttpWebResponse)httpRequest.GetResponse())
                {
                    using (var responseStream = response.GetResponseStream())
                    {
                        using (var respStream = new StreamReader(responseStream))
                        {
                            result = respStream.ReadToEnd();
                            retValue = true;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                retValue = false;
                errMsg = ex.Message + "\r\n";
            }
            finally
            {
                //释放连接资源
                if (httpRequest != null)
                    httpRequest.Abort();
                GC.Collect(); //清理资源
            }
            return retValue;
        }

  
        /// <summary>
        /// HttpGet获取数据
        /// </summary>
        public bool HttpGet(string url, string queryString, Dictionary<string, string> otherHeader, out string errMsg, out string result)
        {
            bool retValue = false;
            errMsg = string.Empty;
            result = string.Empty;
            HttpWebRequest httpRequest = null;

            try
            {
                httpRequest = (HttpWebRequest)WebRequest.Create(url + (string.IsNullOrEmpty(queryString) ? "" : "?" + queryString));
                httpRequest.Timeout = TimeoutMs;
                httpRequest.ServicePoint.Expect100Continue = false;
                httpRequest.KeepAlive = false;
                httpRequest.ProtocolVersion = HttpVersion.Version10;
                httpRequest.Method = "GET";
                // ContentType is set even though a GET sends no body, so it only adds a header.
                httpRequest.ContentType = "text/html;charset=UTF-8";

                //指定HTTP包头的其他元数据。
                if (otherHeader != null && otherHeader.Count > 0)
                {
                    foreach (var h in otherHeader)
                    {
                        httpRequest.Headers.Add(h.Key, h.Value);
                    }
                }

                //接收HTTP响应
                using (var response = (HttpWebResponse)httpRequest.GetResponse())
                {
                    using (var responseStream = response.GetResponseStream())
                    {
                        // The response is decoded as UTF-8 whatever charset the server's
                        // Content-Type declares.
                        using (var respStream = new StreamReader(responseStream, Encoding.UTF8))
                        {
                            result = respStream.ReadToEnd();
                            retValue = true;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                errMsg = ex.Message + "\r\n";
                retValue = false;
            }
            finally
            {
                if (httpRequest != null)
                    httpRequest.Abort();
                GC.Collect(); //清理资源
            }
            return retValue;
        }

        /// <summary>
        /// HttpPost请求（application/json）
        /// </summary>
        /// <param name="url">请求地址</param>
        /// <param name="postContent">post的内容应为json字符串</param>
        /// <param name="otherHeader">请求的其他header,Key和Value自定义</param>
        /// <param name="errMsg"></param>
        /// <param name="result"></param>
        /// <returns></returns>
        public  bool PostJson(string url, string postContent, Dictionary<string, string> otherHeader, ref string errMsg, ref string result)
        {
            // As in PostBytes, errMsg is ref and is left untouched on success.
            bool retValue = false;
            result = string.Empty;
            HttpWebRequest httpRequest = null;
            try
            {
                httpRequest = (HttpWebRequest)WebRequest.Create(url);
                httpRequest.Method = "POST";
                httpRequest.KeepAlive = false;
                httpRequest.ProtocolVersion = HttpVersion.Version10;
                httpRequest.Timeout = TimeoutMs;
                httpRequest.ServicePoint.Expect100Continue = false;
                httpRequest.ContentType = "application/json;charset=UTF-8";
                //指定HTTP包头的其他元数据。
                if (otherHeader != null && otherHeader.Count > 0)
                {
                    foreach (var h in otherHeader)
                    {
                        // The filter tests the header key, not its value. A key such as
                        // "Application/JSON" is skipped case-insensitively, while "Content-Type"
                        // with the value "application/json" is still passed to Headers.Add.
                        if (h.Key.ToLower().Contains("application/json")) continue;
                        httpRequest.Headers.Add(h.Key, h.Value);
                    }
                }
                //写入传输的数据
                using (var requestStream = httpRequest.GetRequestStream())
                {
                    // No ContentLength is set here. The body is the UTF-8 bytes of postContent,
                    // and a null postContent throws and returns false.
                    byte[] reqBytes = Encoding.UTF8.GetBytes(postContent);
                    requestStream.Write(reqBytes, 0, reqBytes.Length);
                    requestStream.Flush();
                    //接收HTTP响应
                    using (var response = (HttpWebResponse)httpRequest.GetResponse())
                    {
                        // The response is requested and read while the request stream's using
                        // block is still open; that stream is disposed only after the response has
                        // been read.
                        using (var respStream = new StreamReader(response.GetResponseStream(), Encoding.UTF8))
                        {
                            result = respStream.ReadToEnd();
                            retValue = true;
                        }
                    }
                }

            }
            catch (Exception ex)
            {
                retValue = false;
                errMsg = ex.Message + "\r\n";
            }
            finally
            {
                //释放连接资源
                if (httpRequest != null)
                    httpRequest.Abort();
                GC.Collect(); //清理资源
            }
            return retValue;
        }



        /// <summary>
        /// HttpPut请求（application/x-www-form-urlencoded)
        /// </summary>
        /// <param name="url">请求地址</param>
        /// <param name="postContent">请求的内容</param>
        /// <param name="otherHeader">请求的其他header,Key和Value自定义</param>
        /// <param name="errMsg"></param>
        /// <param name="result"></param>
        /// <returns></returns>
        public bool PutForm(string url, string postContent, Dictionary<string, string> otherHeader, out string errMsg, out string result)
        {
            bool retValue = false;
            errMsg = string.Empty;
            result = string.Empty;
            HttpWebRequest httpRequest = null;
            try
            {
                httpRequest = (HttpWebRequest)WebRequest.Create(url);
                // Method is the string "Put" as written; PutJson and PutGzip use the same
                // spelling.
                httpRequest.Method = "Put";
                httpRequest.Timeout = TimeoutMs;
                httpRequest.KeepAlive = false;
                // Unlike the other methods, this request uses HTTP/1.1; with KeepAlive false it
                // still asks the server to close the connection.
                httpRequest.ProtocolVersion = HttpVersion.Version11;
                httpRequest.ServicePoint.Expect100Continue = false;
                httpRequest.ContentType = "application/x-www-form-urlencoded";
                //指定HTTP包头的其他元数据。
                if (otherHeader != null && otherHeader.Count > 0)
                {
                    foreach (var h in otherHeader)
                    {
                        httpRequest.Headers.Add(h.Key, h.Value);

                    }
                }
                //写入传输的数据
                using (var requestStream = httpRequest.GetRequestStream())
                {
                    byte[] reqBytes = Encoding.UTF8.GetBytes(postContent);
                    requestStream.Write(reqBytes, 0, reqBytes.Length);
                    requestStream.Flush();
                    // The stream is closed explicitly before GetResponse, so the later dispose
                    // from using has nothing left to do.
                    requestStream.Close();

                    //接收HTTP响应
                    using (var response = (HttpWebResponse)httpRequest.GetResponse())
                    {
                        using (var respStream =
                            new StreamReader(response.GetResponseStream(), Encoding.UTF8))
                        {
                            result = respStream.ReadToEnd();
                            retValue = true;
                        }
                    }
                }


            }
            catch (Exception ex)
            {
                retValue = false;
                errMsg = ex.Message + "\r\n";
            }


            // There is no finally block here: the request is not aborted and no collection is
            // forced, on success or failure.
            return retValue;
        }
        /// <summary>
        /// Returns the response body, or on any exception the text "出现异常：" followed by the message,
        /// so callers must tell the two apart by content. The body is postcontent's UTF-8 bytes
        /// sent unchanged under Content-Type application/gzip.
        /// </summary>
        public string PutGzip(string posturl, string postcontent)
        {
            string result = string.Empty;
            HttpWebRequest myRequest = null;
            try
            {
                myRequest = (HttpWebRequest)WebRequest.Create(posturl);
                myRequest.Method = "Put";
                // Uses a fixed 30000 ms timeout, independent of TimeoutMs; KeepAlive is on and the
                // protocol version is left at its default.
                myRequest.Timeout = 30000;
                myRequest.KeepAlive = true;
                myRequest.ContentType = "application/gzip";
                Stream _stream = myRequest.GetRequestStream();
                byte[] _content = Encoding.UTF8.GetBytes(postcontent);
                _stream.Write(_content, 0, _content.Length);
                _stream.Flush();
                _stream.Close();
                // Error statuses make GetResponse throw, so they surface as the error text rather
                // than as the server's body.
                HttpWebResponse _response = (HttpWebResponse)myRequest.GetResponse();
                StreamReader _responseStream = new StreamReader(_response.GetResponseStream(),
                    Encoding.UTF8);
                result = _responseStream.ReadToEnd();
                _response.Close();
            }
            catch (Exception ex)
            {
                result = "出现异常：" + ex.Message;
            }
            return result;
        }
        /// <summary>
        /// HttpPut请求（application/json)
        /// </summary>
        /// <param name="url">请求地址</param>
        /// <param name="postContent">请求的内容应为json字符串</param>
        /// <param name="otherHeader">请求的其他header,Key和Value自定义</param>
        /// <param name="errMsg"></param>
        /// <param name="result"></param>
        /// <returns></returns>
        public  bool PutJson(string url, string postContent, Dictionary<string, string> otherHeader, ref string errMsg, ref string result)
        {
            // Unlike PostJson, this clears errMsg to empty at the start even though it is ref.
            bool retValue = false;
            errMsg = string.Empty;
            result = string.Empty;
            HttpWebRequest httpRequest = null;
            try
            {
                httpRequest = (HttpWebRequest)WebRequest.Create(url);
                httpRequest.Method = "Put";
                httpRequest.Timeout = TimeoutMs;
                httpRequest.KeepAlive = false;
                httpRequest.ProtocolVersion = HttpVersion.Version10;
                httpRequest.ServicePoint.Expect100Continue = false;
                httpRequest.ContentType = "application/json;charset=UTF-8";
                //指定HTTP包头的其他元数据。
                if (otherHeader != null && otherHeader.Count > 0)
                {
                    foreach (var h in otherHeader)
                    {
                        // Same key-based filter as PostJson: only keys that contain
                        // "application/json", in any case, are skipped.
                        if (h.Key.ToLower().Contains("application/json")) continue;
                        httpRequest.Headers.Add(h.Key, h.Value);

                    }
                }
                //写入传输的数据
                using (var requestStream = httpRequest.GetRequestStream())
                {
                    byte[] reqBytes = Encoding.UTF8.GetBytes(postContent);
                    requestStream.Write(reqBytes, 0, reqBytes.Length);
                    requestStream.Flush();

                    //接收HTTP响应
                    using (var response = (HttpWebResponse)httpRequest.GetResponse())
                    {
                        using (var respStream =
                            new StreamReader(response.GetResponseStream(), Encoding.UTF8))
                        {
                            result = respStream.ReadToEnd();
                            retValue = true;
                        }
                    }
                }

            }
            catch (Exception ex)
            {
                retValue = false;
                errMsg = ex.Message + "\r\n";
            }


            // As in PutForm, no Abort or forced collection follows; on success the response is
            // disposed by its using block.
            return retValue;
        }


    }
}
