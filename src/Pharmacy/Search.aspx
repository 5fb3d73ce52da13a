<%-- Served by the compiled page class ASP.pharmacy_search_aspx in bin/App.dll (web.config, httpHandlers). --%>
