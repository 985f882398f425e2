// Stand-in for Gson and Jackson 1.x: the members that 001_com calls, handed on to Newtonsoft.Json,
// plus the types that the first commit's own Gson and Jackson interfaces name.
using System;
using System.Linq;
using System.Reflection;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using Newtonsoft.Json.Serialization;

namespace com.google.gson
{
	public abstract class JsonElement : java.lang.Object { }

	public sealed class JsonObject : JsonElement { }

	public sealed class JsonArray : JsonElement { }

	public sealed class JsonPrimitive : JsonElement { }

	public sealed class GsonBuilder : java.lang.Object
	{
		public Gson create() => new Gson();
	}

	/// <summary>Gson writes an object's instance fields under their own names and leaves out nulls.</summary>
	public sealed class Gson : java.lang.Object
	{
		private static readonly JsonSerializerSettings settings = new JsonSerializerSettings
		{
			ContractResolver = new FieldsResolver(),
			NullValueHandling = NullValueHandling.Ignore,
		};

		public string toJson(object src) => src == null ? "null" : JsonConvert.SerializeObject(src, settings);

		private sealed class FieldsResolver : DefaultContractResolver
		{
			protected override System.Collections.Generic.List<MemberInfo> GetSerializableMembers(Type objectType)
			{
				var members = new System.Collections.Generic.List<MemberInfo>();
				for (Type t = objectType; t != null && t != typeof(object) && t != typeof(java.lang.Object); t = t.BaseType)
					members.InsertRange(0, t.GetFields(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly)
						.Where(f => !f.IsNotSerialized && !f.Name.Contains("<")));
				return members;
			}

			protected override JsonProperty CreateProperty(MemberInfo member, MemberSerialization memberSerialization)
			{
				JsonProperty p = base.CreateProperty(member, memberSerialization);
				p.Readable = true;
				return p;
			}
		}
	}
}

namespace org.codehaus.jackson
{
	public sealed class Version : java.lang.Object { }

	public abstract class JsonGenerator : java.lang.Object { }
}

namespace org.codehaus.jackson.type
{
	public abstract class TypeReference : java.lang.Object
	{
		protected TypeReference() { }
	}
}

namespace org.codehaus.jackson.map
{
	/// <summary>Jackson writes a bean through its getX/isX methods, nulls included.</summary>
	public class ObjectMapper : java.lang.Object
	{
		public string writeValueAsString(object value) => JsonConvert.SerializeObject(toToken(value));

		public byte[] writeValueAsBytes(object value) => new System.Text.UTF8Encoding(false).GetBytes(writeValueAsString(value));

		/// <summary>Reads a JSON object into a java.util.HashMap; the key and value types come from the
		/// generic signature that the TypeReference subclass carries.</summary>
		public object readValue(string content, type.TypeReference valueTypeRef)
		{
			JObject obj;
			try
			{
				obj = JObject.Parse(content);
			}
			catch (JsonException e)
			{
				throw new java.io.IOException(e.Message);
			}
			var sig = valueTypeRef.GetType().GetCustomAttribute<IKVM.Attributes.SignatureAttribute>();
			bool integerKeys = sig != null && sig.Signature.Contains("HashMap<Ljava/lang/Integer;");
			var map = new java.util.HashMap();
			foreach (var property in obj.Properties())
			{
				object key = property.Name;
				if (integerKeys) key = java.lang.Integer.valueOf(java.lang.Integer.parseInt(property.Name));
				// Each non-null value is kept as a string, with nested objects and arrays as their
				// JSON text. Jackson gives numbers, booleans, lists and maps, and converts values
				// to the types the TypeReference names; here only an Integer key type is honoured.
				map.put(key, property.Value.Type == JTokenType.Null ? null : property.Value.ToString(Formatting.None).Trim('"'));
			}
			return map;
		}

		private static JToken toToken(object value)
		{
			switch (value)
			{
				case null: return JValue.CreateNull();
				case string s: return new JValue(s);
				case java.lang.Integer i: return new JValue(i.intValue());
				case bool _: case int _: case long _: case double _: return new JValue(value);
				case byte[] bytes: return new JValue(Convert.ToBase64String(bytes));
				case java.util.HashMap map:
					var result = new JObject();
					var it = map.entrySet().iterator();
					while (it.hasNext())
					{
						var e = (java.util.Map.Entry)it.next();
						result[e.getKey().ToString()] = toToken(e.getValue());
					}
					return result;
			}
			var bean = new JObject();
			foreach (MethodInfo m in value.GetType().GetMethods(BindingFlags.Instance | BindingFlags.Public)
				.Where(m => m.GetParameters().Length == 0 && m.ReturnType != typeof(void) && m.DeclaringType != typeof(object) && m.DeclaringType != typeof(java.lang.Object))
				.OrderBy(m => m.MetadataToken))
			{
				string name = m.Name.StartsWith("get") && m.Name.Length > 3 ? m.Name.Substring(3)
					: m.Name.StartsWith("is") && m.Name.Length > 2 && m.ReturnType == typeof(bool) ? m.Name.Substring(2) : null;
				if (name == null) continue;
				bean[char.ToLowerInvariant(name[0]) + name.Substring(1)] = toToken(m.Invoke(value, null));
			}
			return bean;
		}
	}
}
