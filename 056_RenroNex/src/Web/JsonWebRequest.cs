/*
 * Sends an HTTP request and turns the response body into a T with JavaScriptSerializer. A null
 * payload gives a plain GET, and any other payload is serialized to JSON and sent as the body of a
 * POST. The overloads without T use object and discard the result.
 */
using System;
using System.IO;
using System.Net;
using System.Text;
using System.Web.Script.Serialization;

namespace RenroNex.Web
{
    public class JsonWebRequest
    {
        private JavaScriptSerializer m_jsonSerializer;

        public JsonWebRequest()
        {
            m_jsonSerializer = new JavaScriptSerializer();
        }

        public void Request(Uri url)
        {
            this.Request(url, null);
        }

        public void Request(Uri url, object parametros)
        {
            this.Request<object, object>(url, parametros);
        }

        /// <exception cref="WebException"></exception>
        public T Request<T>(Uri url)
        {
            return this.Request<T>(url, null);
        }

        public T Request<T>(Uri url, object parametros)
        {
            return this.Request<T, object>(url, parametros);
        }

        /// <exception cref="WebException"></exception>
        public T Request<T, T2>(Uri url, T2 parametros)
        {
            // A new HttpWebRequest uses GET by default, so the GET branch needs no further setup.
            var httpWebRequest = (HttpWebRequest)HttpWebRequest.Create(url);

            if (parametros == null)
            {
                return this.requestGet<T>(httpWebRequest);
            }


            return this.requestPost<T, T2>(httpWebRequest, parametros);

        }

        private T requestGet<T>(HttpWebRequest httpWebRequest)
        {
            return requestRead<T>(httpWebRequest);
        }

        private T requestPost<T, T2>(HttpWebRequest httpWebRequest, T2 parametros)
        {
            httpWebRequest.ContentType = "text/json";
            httpWebRequest.Method = "POST";

            using (var streamWriter = new StreamWriter(httpWebRequest.GetRequestStream()))
            {
                if (parametros != null)
                {
                    streamWriter.Write(m_jsonSerializer.Serialize(parametros));
                    streamWriter.Flush();
                    // The stream is closed before GetResponse, which sends the finished request
                    // body.
                    streamWriter.Close();
                }

                return requestRead<T>(httpWebRequest);
            }
        }

        private T requestRead<T>(HttpWebRequest httpWebRequest)
        {
            // GetResponse throws WebException for error statuses, so a failed call never reaches
            // the deserializer.
            var httpResponse = httpWebRequest.GetResponse();

            // The whole body is read as UTF-8 text and then deserialized in one step.
            using (var streamReader = new StreamReader(httpResponse.GetResponseStream(), Encoding.UTF8))
            {
                return m_jsonSerializer.Deserialize<T>(streamReader.ReadToEnd());
            }
        }
    }
}
