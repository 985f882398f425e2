/*
 * Callbacks for walking a JSON tree. Start and end calls bracket each array and object. Members
 * are reported by overloads chosen by the child's kind, and null members have their own methods.
 * The isFirst flag tells an implementation whether a member is the first one, so it can decide
 * where separators go.
 */
namespace com.google.gson
{
    /**
     * Callback interface for {@link JsonElement#accept}.
     */

    public interface JsonElementVisitor {

      void visitPrimitive(JsonPrimitive primitive);

      void visitNull();

      void startArray(JsonArray array);

      /// <summary>
      /// The overload is picked at compile time from the static type of child, so callers must pass
      /// the concrete primitive, array or object type.
      /// </summary>
      void visitArrayMember(JsonArray parent, JsonPrimitive child, bool isFirst);

      void visitArrayMember(JsonArray parent, JsonArray child, bool isFirst);

      void visitArrayMember(JsonArray parent, JsonObject child, bool isFirst);

      void visitNullArrayMember(JsonArray parent, bool isFirst);

      void endArray(JsonArray array);

      void startObject(JsonObject @object);

      void visitObjectMember(JsonObject parent, string memberName,
          JsonPrimitive child, bool isFirst);

      void visitObjectMember(JsonObject parent, string memberName,
          JsonArray child, bool isFirst);

      void visitObjectMember(JsonObject parent, string memberName,
          JsonObject child, bool isFirst);
      void visitNullObjectMember(JsonObject parent, string memberName, bool isFirst);
      
      void endObject(JsonObject @object);
    }
}
