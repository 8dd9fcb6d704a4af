<?xml version="1.0" encoding="utf-8"?>
<!-- Version 1 kept the host in "server" and the user as an attribute; version 2 has "host" and a user element. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform"
                xmlns:tortevik="http://www.tortevik.net/2012/XMLSchema">
  <xsl:template match="/connection">
    <connection tortevik:version="2" host="{@server}" port="{@port}">
      <user><xsl:value-of select="@user"/></user>
    </connection>
  </xsl:template>
</xsl:stylesheet>
