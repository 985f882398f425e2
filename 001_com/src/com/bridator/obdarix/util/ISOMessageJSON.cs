/*
 * Bridges JSON and ISO 8583 messages. The constructor reads a JSON object whose keys are field
 * numbers into an Integer-to-String map. toISOMsg turns that map into an ISOMsg with MTI 0220.
 * toString(ISOMsg) goes the other way and serializes every present field of a message back into a
 * JSON object. The map filled by the constructor is the only state that toISOMsg reads.
 */
using java.util;
using org.jpos.iso;
using org.codehaus.jackson.map;
using org.codehaus.jackson.type;

namespace com.bridator.obdarix.util
{
    /// <summary>
    /// The generic signature tells Jackson to build a HashMap&lt;Integer,String&gt;, so the JSON
    /// keys "4" and "11" become Integer keys. toISOMsg needs that for its cast.
    /// </summary>
    [IKVM.Attributes.SignatureAttribute("Lorg/codehaus/jackson/type/TypeReference<Ljava/util/HashMap<Ljava/lang/Integer;Ljava/lang/String;>;>;")]
    internal sealed class RequestMapTypeReference : TypeReference
    {
    }

    [System.Serializable]
    public class ISOMessageJSON : java.lang.Object, java.io.Serializable.__Interface {
        public ISOMessageJSON(string json) {
            jsonRequest = null;
            jsonResponse = null;
            requestMap = null;
            jsonRequest = json;
            try {
                // The map is set empty before parsing. If readValue throws, the map stays empty,
                // and toISOMsg then yields a message holding only the MTI.
                requestMap = new HashMap();
                ObjectMapper mapper = new ObjectMapper();
                requestMap = (HashMap)mapper.readValue(json, new RequestMapTypeReference());
            }
            catch (System.Exception e) {
                java.lang.Throwable t = ikvm.runtime.Util.mapException(e);
                // Only java.lang.Exception subclasses are logged and swallowed. Other throwables,
                // such as Errors, are rethrown.
                if (!(t is java.lang.Exception))
                    throw;
                t.printStackTrace();
            }
        }

        public virtual ISOMsg toISOMsg() {
            ISOMsg response;
            response = new ISOMsg();
            response.setMTI("0220");
            // HashMap order is undefined, so fields are set and printed in no fixed order. Each
            // entry is written to stdout before it is set.
            for(Iterator it = requestMap.entrySet().iterator(); it.hasNext();) {
                Map.Entry entry = (Map.Entry)it.next();
                java.lang.System.@out.println((new java.lang.StringBuilder()).append(entry.getKey()).append(" ").append((string)entry.getValue()).toString());
                // The JSON key becomes the field number. For example, the entry "11":"123456" sets
                // field 11 to "123456".
                response.set(((java.lang.Integer)entry.getKey()).intValue(), (string)entry.getValue());
            }
            return response;
        }

        public virtual string toString(ISOMsg response) {
            HashMap values;
            ObjectMapper om;
            // This local shadows the jsonResponse field. The JSON is only returned, and
            // getJsonResponse keeps its earlier value.
            string jsonResponse;
            values = new HashMap();
            om = new ObjectMapper();
            // Scans field numbers 0 to 255. jPOS stores the MTI as field 0, so the output includes
            // key 0. For example, MTI 0210 with field 39 "00" gives {"0":"0210","39":"00"}.
            for(int i = 0; i < 256; i++)
                if(response.hasField(i))
                    values.put(java.lang.Integer.valueOf(i), response.getString(i));

            jsonResponse = om.writeValueAsString(values);
            return jsonResponse;
        }

        public static void main(string[] args)
        {
            // Parses a sample with fields 4, 11 and 32 and discards the result.
            new ISOMessageJSON("{\"4\":\"000010000000\", \"11\":\"123456\", \"32\":\"31927\"}");
        }

        public virtual string getJsonRequest() {
            return jsonRequest;
        }

        public virtual void setJsonRequest(string jsonRequest) {
            this.jsonRequest = jsonRequest;
        }

        public virtual string getJsonResponse() {
            return jsonResponse;
        }

        public virtual void setJsonResponse(string jsonResponse) {
            this.jsonResponse = jsonResponse;
        }

        private string jsonRequest;
        private string jsonResponse;
        private HashMap requestMap;
    }
}
