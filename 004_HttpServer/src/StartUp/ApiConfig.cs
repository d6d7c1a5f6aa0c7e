/*
 * Registers Web API routing: attribute routes first, then a convention route
 * "api/{controller}/{id}" where id may be omitted.
 */
using System.Web.Http;

namespace HttpServer.StartUp
{
    public static class ApiConfig
    {
        public static void Register(HttpConfiguration config)
        {
            // Web API 配置和服务
            config.MapHttpAttributeRoutes();
            // Web API 路由
            config.Routes.MapHttpRoute(
                name: "DefaultApi",
                routeTemplate: "api/{controller}/{id}",
                defaults: new {id = RouteParameter.Optional}
            );
        }
    }
}
